Imports HPE100.Common
''' <summary>
''' 实时记录：Mod_RealTimeEvent_HPE100_8 的定时器每秒加一条 realTimeList 记录，勾选后同时写入每小时一个的 CSV 文件
''' </summary>
Public Class Frm_Event2

    Private Sub Frm_Event2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim item() As String
        If Language = _Language.Chinese Then
            item = RealTimeEvent_Item_C
            Button1.Text = "开始"
            Button2.Text = "停止"
            CheckBox1.Text = "保存到文件"
        Else
            item = RealTimeEvent_Item_E
            Button1.Text = "Start"
            Button2.Text = "Stop"
            CheckBox1.Text = "Save to file"
        End If
        Dim i As Integer = 0
        ' Properties are paired with header titles by position, and the same property order is
        ' used when rows are added in Timer1_Tick.
        For Each p In GetType(_RealTimeEventRecord).GetProperties()
            DataGridView1.Columns.Add(p.Name, item(i))
            i += 1
        Next
        ' Setting Checked raises CheckedChanged, which writes the same value back to isWriteFile.
        CheckBox1.Checked = isWriteFile
        ' This timer only displays records. The records themselves come from the separate
        ' real-time timer.
        Timer1.Start()
    End Sub

    '开始
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        startTimer_RealTime()
    End Sub

    '停止
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        stopTimer_RealTime()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        isWriteFile = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' 记录由线程池上的定时器加入 realTimeList，这里把新记录显示出来；通讯失败时 OnRealTimeEvent 已停止定时器
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The loop starts at the current row count, so only new records are added. With 5 rows and
        ' 8 records, indices 5 to 7 are added.
        For i As Integer = DataGridView1.Rows.Count To realTimeList.Count - 1
            Dim rec = realTimeList(i)
            ' A Nothing entry ends this pass. The row count is unchanged, so the next tick retries
            ' from that same index.
            If rec Is Nothing Then Exit For
            DataGridView1.Rows.Add(GetType(_RealTimeEventRecord).GetProperties().Select(Function(p) p.GetValue(rec)).ToArray())
            ' Scrolls so the newest row stays in view.
            DataGridView1.FirstDisplayedScrollingRowIndex = i
        Next
        ' The buttons follow the real-time timer's state on every tick, so a stop made elsewhere
        ' re-enables Start.
        Button1.Enabled = Not timer_RealTimeEnabled()
        Button2.Enabled = timer_RealTimeEnabled()
    End Sub

End Class
