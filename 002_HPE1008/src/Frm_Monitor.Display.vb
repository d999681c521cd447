' Refreshes the monitor form from the shared RealTimeData and BitData arrays and from entry 9 of
' BigConfig_Module.ConfigList, and turns polling on or off from a check box. setData scales raw
' values into labelled text and maps status bits onto indicator images and label visibility. It
' also rebuilds three list boxes of active alarm, protection and fault messages, but only when
' their contents change. GetOutputString turns the configured output setting into text for the
' current Language. When CheckBox1 is checked and there is no communication error, the current
' readings are copied into the per-address polling arrays at row ModAddr-1, and IsPolling then
' follows the box.
Imports HPE100.Common

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that Handles clauses, such as the one on
    ''' CheckBox1.CheckedChanged, can bind to them. setData writes into most of them on every
    ''' refresh.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIn2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIn1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label53 As System.Windows.Forms.Label

#Region "变量设置"

    ''' <summary>
    ''' 刷新状态
    ''' </summary>
    Private Sub setData()
        ' A zero in RealTimeData(90) shows GroupBox10 and hides GroupBox5, and any nonzero value
        ' does the reverse. Exactly one of the two is visible after each refresh.
        If RealTimeData(90) = 0 Then
            Me.GroupBox10.Visible = True
            Me.GroupBox5.Visible = False


        Else

            Me.GroupBox10.Visible = False
            Me.GroupBox5.Visible = True
        End If
        ' CU16toInt32 merges the two words RealTimeData(9) and RealTimeData(8), and the result is
        ' scaled by 1/100. A merged value of 1234 shows as 12.34A.
        Label9.Text = Format(CU16toInt32(RealTimeData(9), RealTimeData(8), False) / 100, "0.00") & "A"
        ' Voltage and the two capacity readings are stored in hundredths, so 5230 is shown as
        ' 52.30V.
        Label10.Text = Format(RealTimeData(1) / 100, "0.00") & "V"
        Label11.Text = Format(RealTimeData(2) / 100, "0.00") & "Ah"
        Label12.Text = Format(RealTimeData(3) / 100, "0.00") & "Ah"
        ' GetDisplayStr receives the three CFD string tables together with the raw code in
        ' RealTimeData(7).
        Label16.Text = GetDisplayStr(CFD_C, CFD_TW, CFD_E, RealTimeData(7))

        Label13.Text = RealTimeData(4)
        ' Both percentages are stored in tenths, so 875 is shown as 87.5%.
        Label14.Text = Format(RealTimeData(5) / 10, "0.0") & "%"
        Label15.Text = Format(RealTimeData(6) / 10, "0.0") & "%"

        ' These voltages are raw millivolt values and are shown without scaling.
        Label33.Text = RealTimeData(24).ToString() & "mV"
        Label34.Text = RealTimeData(25).ToString() & "mV"
        Label53.Text = RealTimeData(27).ToString() & "mV"
        Label35.Text = RealTimeData(26).ToString() & "mV"
        Label36.Text = RealTimeData(27).ToString() & "mV"
        Label37.Text = RealTimeData(28).ToString()
        Label38.Text = RealTimeData(29).ToString()
        ' Each temperature goes through GetMonitorValue with a second argument of 1 before the ℃
        ' suffix is added.
        Label39.Text = GetMonitorValue(RealTimeData(30), 1) & "℃"
        Label40.Text = GetMonitorValue(RealTimeData(31), 1) & "℃"
        Label41.Text = GetMonitorValue(RealTimeData(32), 1) & "℃"
        Label42.Text = GetMonitorValue(RealTimeData(33), 1) & "℃"
        Label43.Text = RealTimeData(34).ToString()
        Label44.Text = RealTimeData(35).ToString()

        Label124.Text = GetDisplayStr(GensStatus_C, GensStatus_TW, GensStatus_E, RealTimeData(88))
        ' RealTimeData(89) is shown as a raw number with "S" appended.
        Label139.Text = RealTimeData(89).ToString() & "S"

        ' Cell readings RealTimeData(36) to RealTimeData(43) pair with bits 0 to 7 of BitData(12).
        ' Bit k decides whether Label69+k is visible beside the k-th reading, so a set bit 2 shows
        ' Label71 next to RealTimeData(38).
        Label61.Text = RealTimeData(36).ToString() & "mV"
        If BitDataN(BitData(12), 0) Then
            Label69.Visible = True
        Else
            Label69.Visible = False
        End If
        Label62.Text = RealTimeData(37).ToString() & "mV"
        If BitDataN(BitData(12), 1) Then
            Label70.Visible = True
        Else
            Label70.Visible = False
        End If
        Label63.Text = RealTimeData(38).ToString() & "mV"
        If BitDataN(BitData(12), 2) Then
            Label71.Visible = True
        Else
            Label71.Visible = False
        End If
        Label64.Text = RealTimeData(39).ToString() & "mV"
        If BitDataN(BitData(12), 3) Then
            Label72.Visible = True
        Else
            Label72.Visible = False
        End If
        Label65.Text = RealTimeData(40).ToString() & "mV"
        If BitDataN(BitData(12), 4) Then
            Label73.Visible = True
        Else
            Label73.Visible = False
        End If
        Label66.Text = RealTimeData(41).ToString() & "mV"
        If BitDataN(BitData(12), 5) Then
            Label74.Visible = True
        Else
            Label74.Visible = False
        End If
        Label67.Text = RealTimeData(42).ToString() & "mV"
        If BitDataN(BitData(12), 6) Then
            Label75.Visible = True
        Else
            Label75.Visible = False
        End If
        Label68.Text = RealTimeData(43).ToString() & "mV"
        If BitDataN(BitData(12), 7) Then
            Label76.Visible = True
        Else
            Label76.Visible = False
        End If

        ' CByte throws OverflowException for a ModValue outside 0 to 255 before any table lookup
        ' happens. The resulting byte is used as an index into the output text tables.
        Label55.Text = GetOutputString(CByte(BigConfig_Module.ConfigList(9).ModValue))

        ' When ConfigList(9).ModValue equals 1, Button15, Button16, Button4 and Button5 are shown.
        ' Any other value hides all four.
        If BigConfig_Module.ConfigList(9).ModValue = 1 Then
            Button16.Visible = True
            Button15.Visible = True
        Else
            Button16.Visible = False
            Button15.Visible = False
        End If
        If BigConfig_Module.ConfigList(9).ModValue = 1 Then
            Button4.Visible = True
            Button5.Visible = True
        Else
            Button4.Visible = False
            Button5.Visible = False
        End If

        ' Bits 0 to 3 of BitData(11) drive four indicator images, shown green when the bit is set
        ' and gray when it is clear.
        If BitDataN(BitData(11), 0) Then
            PictureBoxIn1.Image = My.Resources.Green_Ulight
        Else
            PictureBoxIn1.Image = My.Resources.Gray_ULight
        End If

        If BitDataN(BitData(11), 1) Then
            PictureBoxIn2.Image = My.Resources.Green_Ulight
        Else
            PictureBoxIn2.Image = My.Resources.Gray_ULight
        End If

        If BitDataN(BitData(11), 2) Then
            PictureBox1.Image = My.Resources.Green_Ulight
        Else
            PictureBox1.Image = My.Resources.Gray_ULight
        End If

        If BitDataN(BitData(11), 3) Then
            PictureBox2.Image = My.Resources.Green_Ulight
        Else
            PictureBox2.Image = My.Resources.Gray_ULight
        End If

        ' These flags are read once so that the same values feed both the indicator images and
        ' Linguister2.
        Dim Out1 As Boolean = BitDataN(BitData(9), 3)
        Dim Out2 As Boolean = BitDataN(BitData(9), 4)
        Dim Out3 As Boolean = BitDataN(BitData(9), 5)
        Dim Out6 As Boolean = BitDataN(BitData(11), 0)
        Dim OutCompens As Boolean = BitDataN(BitData(9), 8)
        Dim OutHeat As Boolean = BitDataN(BitData(10), 9)

        If Out1 Then
            PictureBox3.Image = My.Resources.Green_Ulight
        Else
            PictureBox3.Image = My.Resources.Gray_ULight
        End If

        If Out2 Then
            PictureBox4.Image = My.Resources.Green_Ulight
        Else
            PictureBox4.Image = My.Resources.Gray_ULight
        End If

        If Out3 Then
            PictureBox7.Image = My.Resources.Green_Ulight
        Else
            PictureBox7.Image = My.Resources.Gray_ULight
        End If

        ' Linguister2 receives the same three output flags that just set PictureBox3, PictureBox4
        ' and PictureBox7.
        Linguister2(Out1, Out2, Out3)

        ' Bit 8 of BitData(10) selects which of the two switch images PictureBox5 shows.
        If BitDataN(BitData(10), 8) Then
            PictureBox5.Image = My.Resources.开关_合
        Else
            PictureBox5.Image = My.Resources.开关_断
        End If

        If Out6 Then
            PictureBox6.Image = My.Resources.Green_Ulight
        Else
            PictureBox6.Image = My.Resources.Gray_ULight
        End If

        If OutCompens Then
            PictureBox8.Image = My.Resources.Green_Ulight
        Else
            PictureBox8.Image = My.Resources.Gray_ULight
        End If

        If OutHeat Then
            PictureBox9.Image = My.Resources.Green_Ulight
        Else
            PictureBox9.Image = My.Resources.Gray_ULight
        End If


        ' The six temperatures RealTimeData(52) to RealTimeData(57) fill the labels in descending
        ' order, from Label100 down to Label95.
        Label100.Text = GetMonitorValue(RealTimeData(52), 1) & "℃"
        Label99.Text = GetMonitorValue(RealTimeData(53), 1) & "℃"
        Label98.Text = GetMonitorValue(RealTimeData(54), 1) & "℃"
        Label97.Text = GetMonitorValue(RealTimeData(55), 1) & "℃"
        Label96.Text = GetMonitorValue(RealTimeData(56), 1) & "℃"
        Label95.Text = GetMonitorValue(RealTimeData(57), 1) & "℃"
        ' The fixed suffix "-8-150" is appended to ContrMonitorName every time the form refreshes.
        Label110.Text = ContrMonitorName & "-8-150"
        ' Both values are stored in tenths and shown with one decimal, so 12 is shown as 1.2.
        Label112.Text = Format(RealTimeData(75) / 10, "0.0")
        Label114.Text = Format(RealTimeData(76) / 10, "0.0")
        ' Each part is zero-padded to two digits with "D2" and the first part gets a "20" prefix,
        ' so a field value of 5 prints as 05. A value above 99 prints with more than two digits.
        Label111.Text = "20" & RealTimeData(77).ToString("D2") & "-" & RealTimeData(78).ToString("D2") & "-" & RealTimeData(79).ToString("D2")
        ' The date parts come from RealTimeData(80) to RealTimeData(82) and the time parts from
        ' RealTimeData(84) to RealTimeData(86). RealTimeData(83) is not used.
        Label113.Text = "20" & RealTimeData(80).ToString("D2") & "-" & RealTimeData(81).ToString("D2") & "-" & RealTimeData(82).ToString("D2") & " " & RealTimeData(84).ToString("D2") & ":" & RealTimeData(85).ToString("D2") & ":" & RealTimeData(86).ToString("D2")

        ' The alarm texts are collected in bit order from bits 0 to 14 of BitData(1). The same
        ' list instance is reused for the protection and fault groups and is cleared between
        ' groups.
        Dim lst As New List(Of String)
        If BitState(BitData(1), 0) Then lst.Add(GetStr(UseStr.单体过压_告警))
        If BitState(BitData(1), 1) Then lst.Add(GetStr(UseStr.单体欠压_告警))
        If BitState(BitData(1), 2) Then lst.Add(GetStr(UseStr.总体过压_告警))
        If BitState(BitData(1), 3) Then lst.Add(GetStr(UseStr.总体欠压_告警))
        If BitState(BitData(1), 4) Then lst.Add(GetStr(UseStr.充电过流_告警))
        If BitState(BitData(1), 5) Then lst.Add(GetStr(UseStr.放电过流_告警))
        If BitState(BitData(1), 6) Then lst.Add(GetStr(UseStr.充电过温_告警))
        If BitState(BitData(1), 7) Then lst.Add(GetStr(UseStr.放电过温_告警))
        If BitState(BitData(1), 8) Then lst.Add(GetStr(UseStr.充电低温_告警))
        If BitState(BitData(1), 9) Then lst.Add(GetStr(UseStr.放电低温_告警))
        If BitState(BitData(1), 10) Then lst.Add(GetStr(UseStr.环境过温_告警))
        If BitState(BitData(1), 11) Then lst.Add(GetStr(UseStr.环境低温_告警))
        If BitState(BitData(1), 12) Then lst.Add(GetStr(UseStr.MOS过温_告警))
        If BitState(BitData(1), 13) Then lst.Add(GetStr(UseStr.电量低_告警))
        If BitState(BitData(1), 14) Then lst.Add(GetStr(UseStr.单体压差大))

        ' The list box is rebuilt only when the count differs or one of the new entries is
        ' missing. This avoids clearing and refilling it on every refresh, which would reset
        ' selection and scrolling. Contains ignores position, so a change in order alone keeps the
        ' old order.
        If lst.Count <> ListBox1.Items.Count Then '如果个数不同
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(lst.ToArray())
        Else
            For Each s As String In lst '如果内容不同
                If Not ListBox1.Items.Contains(s) Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(lst.ToArray())
                    Exit For
                End If
            Next
        End If
        ' Clearing here keeps the alarm entries from leaking into the protection list.
        lst.Clear()

        ' The protection texts come from all 16 bits of BitData(4) plus bit 0 of BitData(5), in
        ' that order.
        If BitState(BitData(4), 0) Then lst.Add(GetStr(UseStr.单体过压_保护))
        If BitState(BitData(4), 1) Then lst.Add(GetStr(UseStr.单体欠压_保护))
        If BitState(BitData(4), 2) Then lst.Add(GetStr(UseStr.总体过压_保护))
        If BitState(BitData(4), 3) Then lst.Add(GetStr(UseStr.总体欠压_保护))
        If BitState(BitData(4), 4) Then lst.Add(GetStr(UseStr.充电过流_保护))
        If BitState(BitData(4), 5) Then lst.Add(GetStr(UseStr.放电过流_保护))
        If BitState(BitData(4), 6) Then lst.Add(GetStr(UseStr.短路_保护))
        If BitState(BitData(4), 7) Then lst.Add(GetStr(UseStr.充电器高压_保护))
        If BitState(BitData(4), 8) Then lst.Add(GetStr(UseStr.充电器反接_保护))
        If BitState(BitData(4), 9) Then lst.Add(GetStr(UseStr.充电过温_保护))
        If BitState(BitData(4), 10) Then lst.Add(GetStr(UseStr.放电过温_保护))
        If BitState(BitData(4), 11) Then lst.Add(GetStr(UseStr.充电低温_保护))
        If BitState(BitData(4), 12) Then lst.Add(GetStr(UseStr.放电低温_保护))
        If BitState(BitData(4), 13) Then lst.Add(GetStr(UseStr.MOS过温_保护))
        If BitState(BitData(4), 14) Then lst.Add(GetStr(UseStr.环境过温_保护))
        If BitState(BitData(4), 15) Then lst.Add(GetStr(UseStr.环境低温_保护))
        If BitState(BitData(5), 0) Then lst.Add(GetStr(UseStr.单体压差大_保护))
        ' ListBox2 uses the same compare-then-rebuild rule as ListBox1.
        If lst.Count <> ListBox2.Items.Count Then
            ListBox2.Items.Clear()
            ListBox2.Items.AddRange(lst.ToArray())
        Else
            For Each s As String In lst
                If Not ListBox2.Items.Contains(s) Then
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(lst.ToArray())
                    Exit For
                End If
            Next
        End If
        lst.Clear()

        ' The fault texts come from bits 0 to 7 of BitData(7). A new list is created on each call,
        ' so nothing carries over to the next refresh.
        If BitState(BitData(7), 0) Then lst.Add(GetStr(UseStr.充电MOS故障))
        If BitState(BitData(7), 1) Then lst.Add(GetStr(UseStr.放电MOS故障))
        If BitState(BitData(7), 2) Then lst.Add(GetStr(UseStr.NTC故障))
        If BitState(BitData(7), 3) Then lst.Add(GetStr(UseStr.电芯故障))
        If BitState(BitData(7), 4) Then lst.Add(GetStr(UseStr.电流采样故障))
        If BitState(BitData(7), 5) Then lst.Add(GetStr(UseStr.限流电路故障))
        If BitState(BitData(7), 6) Then lst.Add(GetStr(UseStr.MOS管温度故障))
        If BitState(BitData(7), 7) Then lst.Add(GetStr(UseStr.环境温度传感器故障))
        ' ListBox3 uses the same compare-then-rebuild rule as the other two lists.
        If lst.Count <> ListBox3.Items.Count Then
            ListBox3.Items.Clear()
            ListBox3.Items.AddRange(lst.ToArray())
        Else
            For Each s As String In lst
                If Not ListBox3.Items.Contains(s) Then
                    ListBox3.Items.Clear()
                    ListBox3.Items.AddRange(lst.ToArray())
                    Exit For
                End If
            Next
        End If
        BatteryShow()

    End Sub


    Private Sub BatteryShow()

    End Sub
    ''' <summary>
    ''' 负载输出
    ''' </summary>
    ''' <param name="selectIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetOutputString(ByVal selectIndex As Byte) As String
        ' The string table is chosen by the global Language, and selectIndex is the same position
        ' in each table.
        If Language = _Language.Chinese Then
            Return Output_C(selectIndex)
        ElseIf Language = _Language.Taiwan Then
            Return Output_TW(selectIndex)
        End If

        ' Any Language other than Chinese or Taiwan falls back to Output_E. An index beyond the
        ' end of the chosen table throws IndexOutOfRangeException.
        Return Output_E(selectIndex)
    End Function


#End Region

    ''' <summary>
    ''' Checking the box seeds the polling arrays with the values currently shown and reveals the
    ''' per-address tabs. Unchecking only hides the progress bar and the tabs.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ' Seeding is skipped when either ComData_Err or Com_Err is set, so the arrays never
            ' receive readings taken while communication is failing.
            If Not (ComData_Err Or Com_Err) Then
                ProgressBar.Visible = True

                ' Word indexes 0 to 29 of BitData are copied into row ModAddr-1. ModAddr is
                ' 1-based, so address 1 writes row 0, and it must stay within the array's first
                ' dimension.
                For cnt As Integer = 0 To 29
                    BitDataPolling(ModAddr - 1, cnt) = BitData(cnt)
                Next

                ' All 102 real-time values, indexes 0 to 101, are copied into the same row.
                For cnt As Integer = 0 To 101
                    RealTimeDataPolling(ModAddr - 1, cnt) = RealTimeData(cnt)
                Next

                ' Column 0 of RealModulePolling holds the ConfigList(9) value that setData also
                ' uses to choose button visibility and the output text.
                RealModulePolling(ModAddr - 1, 0) = BigConfig_Module.ConfigList(9).ModValue
                PollingConnectd(ModAddr - 1) = True
                ' The tab index uses the same 1-based offset, so ModAddr must not exceed the
                ' number of tabs.
                TabControl1.SelectedIndex = ModAddr - 1
                TabControl1.Visible = True
            End If
        Else
            ' Unchecking leaves the polling arrays and PollingConnectd unchanged.
            ProgressBar.Visible = False
            TabControl1.Visible = False

        End If

        ' IsPolling follows the check state even when the error branch skipped the seeding, and in
        ' that case the tabs stay hidden.
        IsPolling = CheckBox1.Checked

    End Sub

End Class
