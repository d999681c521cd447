Imports HPE100.Common
''' <summary>
''' 黑匣子：大记录、小记录两张表。按钮经 ComCmd 请求读取或清除，Main_BigCycle 读完后刷新
''' （大记录 ReadMoreOverEvent_Big，小记录 ReadMoreOverEvent_Small），清除成功后调用 ClearLog_Handler。
''' </summary>
Public Class Frm_DataAnalysis

    Private Sub Frm_DataAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister creates the grid columns, so it has to run before ShowBig and ShowSmall add
        ' rows.
        Linguister()
        ' Both handlers are added here and removed in FormClosed. Without the removal, the events
        ' would keep calling into a closed form.
        AddHandler Mod_MoreEvent_HPE100_8.ReadMoreOverEvent_Big, AddressOf ShowBig
        AddHandler WorkMain_HPE100_8.ReadMoreOverEvent_Small, AddressOf ShowSmall
        ' These calls show the records already held in memory before any new read is requested.
        ShowBig()
        ShowSmall()
    End Sub

    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' RemoveHandler with AddressOf on the same method matches the delegate added in Load.
        RemoveHandler Mod_MoreEvent_HPE100_8.ReadMoreOverEvent_Big, AddressOf ShowBig
        RemoveHandler WorkMain_HPE100_8.ReadMoreOverEvent_Small, AddressOf ShowSmall
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The buttons only set a request flag on ComCmd. The records arrive later through
        ' ReadMoreOverEvent_Big or ReadMoreOverEvent_Small.
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The grids are not emptied here. Only ClearLog_Handler clears them.
        ComCmd.ClrMoreEventLog = True
    End Sub

    Private Sub ShowBig()
        ' Each refresh rebuilds the table from scratch, so repeated events do not duplicate rows.
        DataGridView1.Rows.Clear()
        For i As Integer = 0 To MoreEventRecord_Big.Length - 1
            With MoreEventRecord_Big(i)
                ' The 21 values must follow the 21 Big headers in order. The first column is i +
                ' 1, so record 0 shows as No. 1.
                DataGridView1.Rows.Add(i + 1, .EventTime, .EventVolt, .EventCurrent, .EventSOC, .EventSOH, .EventLeft, .EventLoop, .EventMaxV, .EventMinV,
                    .EventMaxT, .EventMinT, .EventMOSTemp, .EventETemp, .EventWarn, .EventProtect, .EventFault, .ChargingMOS, .DischargeMOS, .HeatingState, .EventState)
            End With
        Next
    End Sub

    Private Sub ShowSmall()
        DataGridView2.Rows.Clear()
        For i As Integer = 0 To MoreEventRecord_Small.Length - 1
            With MoreEventRecord_Small(i)
                ' The nine values must line up with the nine Small headers.
                DataGridView2.Rows.Add(i + 1, .EventTime, .EventVolt, .EventCurrent, .EventSOC, .EventMaxV, .EventMinV, .EventMaxT, .EventMinT)
            End With
        Next
    End Sub

    ''' <summary>
    ''' 清除记录成功后由 Main_BigCycle 调用：清空两张表
    ''' </summary>
    Public Sub ClearLog_Handler()
        ' Only the grid rows are cleared here; MoreEventRecord_Big and MoreEventRecord_Small are
        ' not changed.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub Linguister()
        Dim Big(), Small() As String
        If Language = _Language.Chinese Then
            GroupBox1.Text = "大记录"
            GroupBox2.Text = "小记录"
            Button1.Text = "读大记录"
            Button2.Text = "读小记录"
            Button3.Text = "清除记录"
            Big = {"序号", "时间", "总压", "电流", "SOC", "SOH", "剩余容量", "循环次数", "最高单体电压", "最低单体电压", "最高温度", "最低温度",
                   "MOS温度", "环境温度", "告警", "保护", "故障", "充电MOS", "放电MOS", "加热", "状态"}
            Small = {"序号", "时间", "总压", "电流", "SOC", "最高单体电压", "最低单体电压", "最高温度", "最低温度"}
        Else
            GroupBox1.Text = "Big Records"
            GroupBox2.Text = "Small Records"
            Button1.Text = "Read Big"
            Button2.Text = "Read Small"
            Button3.Text = "Clear"
            Big = {"No.", "Time", "Pack Volt", "Current", "SOC", "SOH", "Remain Cap", "Cycles", "Max Cell V", "Min Cell V", "Max Temp", "Min Temp",
                   "MOS Temp", "ENV Temp", "Warning", "Protect", "Fault", "CHG MOS", "DSG MOS", "Heating", "State"}
            Small = {"No.", "Time", "Pack Volt", "Current", "SOC", "Max Cell V", "Min Cell V", "Max Temp", "Min Temp"}
        End If
        ' Each header serves as both the column name and its caption, so the column names depend
        ' on the language. Calling Linguister a second time would add the columns again.
        For Each h As String In Big
            DataGridView1.Columns.Add(h, h)
        Next
        For Each h As String In Small
            DataGridView2.Columns.Add(h, h)
        Next
        ' Column 1 is the time column in both grids and is widened to 140 pixels.
        DataGridView1.Columns(1).Width = 140
        DataGridView2.Columns(1).Width = 140
    End Sub
End Class
