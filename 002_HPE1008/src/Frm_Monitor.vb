' Repaints the monitor form from one polled row, selected by the same index in
' RealTimeDataPolling, BitDataPolling and RealModulePolling. Numeric columns are scaled and
' suffixed into labels. Bits of packed status words switch indicator images and label or button
' visibility. Set bits in three status words become alarm, protection and fault strings, and each
' list box is rebuilt only when its set of strings changes. BatteryShow runs last. The method only
' reads the tables, so callers must fill the row for that index before calling it.
Partial Public Class Frm_Monitor
    Inherits Form

    ''' <summary>
    ''' The index is never checked here; it is used as the first subscript of all three tables, so
    ''' it must be a row that exists in each of them.
    ''' </summary>
    Private Sub setPollingData(ByVal index As Object)
        ' Column 90 picks which group box is shown. Zero shows GroupBox10 and any other value
        ' shows GroupBox5, so exactly one of the two is ever visible.
        If RealTimeDataPolling(index, 90) = 0 Then
            Me.GroupBox10.Visible = True

            Me.GroupBox5.Visible = False

        Else

            Me.GroupBox10.Visible = False

            Me.GroupBox5.Visible = True
        End If

        ' Column 0 is the only value in this method passed through Cint16 before scaling. After
        ' that it is divided by 100 and shown with two decimals, so a result of 1234 displays as
        ' "12.34A".
        Me.Label9.Text = Format(Cint16(RealTimeDataPolling(index, 0)) / 100, "0.00") & "A"

        ' Hundredths become two decimals, so a raw 5230 displays as "52.30V".
        Me.Label10.Text = Format(RealTimeDataPolling(index, 1) / 100, "0.00") & "V"

        ' Columns 2 and 3 use the same hundredths scaling, so a raw 5000 in either displays as
        ' "50.00Ah".
        Me.Label11.Text = Format(RealTimeDataPolling(index, 2) / 100, "0.00") & "Ah"

        Me.Label12.Text = Format(RealTimeDataPolling(index, 3) / 100, "0.00") & "Ah"

        ' Column 7 is turned into text by GetDisplayStr from the three CFD tables instead of being
        ' shown as a number.
        Me.Label16.Text = GetDisplayStr(CFD_C, CFD_TW, CFD_E, RealTimeDataPolling(index, 7))

        ' Column 4 is shown raw, with no scaling and no unit.
        Me.Label13.Text = RealTimeDataPolling(index, 4)
        ' Columns 5 and 6 are in tenths, so a raw 875 displays as "87.5%".
        Me.Label14.Text = Format(RealTimeDataPolling(index, 5) / 10, "0.0") & "%"
        Me.Label15.Text = Format(RealTimeDataPolling(index, 6) / 10, "0.0") & "%"
        Me.Label33.Text = RealTimeDataPolling(index, 24) & "mV"
        Me.Label34.Text = RealTimeDataPolling(index, 25) & "mV"
        Me.Label53.Text = RealTimeDataPolling(index, 27) & "mV"
        Me.Label35.Text = RealTimeDataPolling(index, 26) & "mV"
        Me.Label36.Text = RealTimeDataPolling(index, 27) & "mV"
        Me.Label37.Text = RealTimeDataPolling(index, 28)
        Me.Label38.Text = RealTimeDataPolling(index, 29)
        ' Columns 30–33 go through GetMonitorValue with argument 1 and get ℃ appended. Columns
        ' 52–57 further down are treated the same way.
        Me.Label39.Text = GetMonitorValue(RealTimeDataPolling(index, 30), 1) & "℃"
        Me.Label40.Text = GetMonitorValue(RealTimeDataPolling(index, 31), 1) & "℃"
        Me.Label41.Text = GetMonitorValue(RealTimeDataPolling(index, 32), 1) & "℃"
        Me.Label42.Text = GetMonitorValue(RealTimeDataPolling(index, 33), 1) & "℃"
        Me.Label43.Text = RealTimeDataPolling(index, 34)
        Me.Label44.Text = RealTimeDataPolling(index, 35)

        ' Column 88 is mapped to text by GetDisplayStr, using the GensStatus tables.
        Me.Label124.Text = GetDisplayStr(GensStatus_C, GensStatus_TW, GensStatus_E, RealTimeDataPolling(index, 88))

        ' Column 89 is shown raw with an "S" suffix.
        Me.Label139.Text = RealTimeDataPolling(index, 89) & "S"

        ' Columns 36–43 fill Label61–Label68 in order. Bits 0–7 of status word 12 show or hide the
        ' matching marker label, Label69–Label76, beside each one.
        Me.Label61.Text = RealTimeDataPolling(index, 36) & "mV"

        If BitDataN(BitDataPolling(index, 12), 0) Then
            Me.Label69.Visible = True
        Else
            Me.Label69.Visible = False
        End If

        Me.Label62.Text = RealTimeDataPolling(index, 37) & "mV"

        If BitDataN(BitDataPolling(index, 12), 1) Then
            Me.Label70.Visible = True
        Else
            Me.Label70.Visible = False
        End If

        Me.Label63.Text = RealTimeDataPolling(index, 38) & "mV"

        If BitDataN(BitDataPolling(index, 12), 2) Then
            Me.Label71.Visible = True
        Else
            Me.Label71.Visible = False
        End If

        Me.Label64.Text = RealTimeDataPolling(index, 39) & "mV"

        If BitDataN(BitDataPolling(index, 12), 3) Then
            Me.Label72.Visible = True
        Else
            Me.Label72.Visible = False
        End If


        Me.Label65.Text = RealTimeDataPolling(index, 40) & "mV"
        If BitDataN(BitDataPolling(index, 12), 4) Then
            Me.Label73.Visible = True
        Else
            Me.Label73.Visible = False
        End If

        Me.Label66.Text = RealTimeDataPolling(index, 41) & "mV"
        If BitDataN(BitDataPolling(index, 12), 5) Then
            Me.Label74.Visible = True
        Else
            Me.Label74.Visible = False
        End If

        Me.Label67.Text = RealTimeDataPolling(index, 42) & "mV"
        If BitDataN(BitDataPolling(index, 12), 6) Then
            Me.Label75.Visible = True
        Else
            Me.Label75.Visible = False
        End If

        Me.Label68.Text = RealTimeDataPolling(index, 43) & "mV"
        If BitDataN(BitDataPolling(index, 12), 7) Then
            Me.Label76.Visible = True
        Else
            Me.Label76.Visible = False
        End If

        ' Module columns 0 and 1 are turned into text by GetOutputString. The same raw values then
        ' decide below whether each pair of buttons is visible.
        Me.Label55.Text = GetOutputString(RealModulePolling(index, 0))
        Me.Label135.Text = GetOutputString(RealModulePolling(index, 1))

        ' The buttons appear only when the value is exactly 1. Zero, 2 or any other value hides
        ' them.
        If RealModulePolling(index, 0) = 1 Then

            Me.Button4.Visible = True
            Me.Button5.Visible = True

        Else
            Me.Button4.Visible = False
            Me.Button5.Visible = False
        End If


        If RealModulePolling(index, 1) = 1 Then
            Me.Button6.Visible = True

            Me.Button7.Visible = True
        Else
            Me.Button6.Visible = False
            Me.Button7.Visible = False

        End If

        ' Each indicator is green when its bit is set and gray otherwise. Bits 0–3 of word 11
        ' drive these four images.
        If BitDataN(BitDataPolling(index, 11), 0) Then
            Me.PictureBoxIn1.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBoxIn1.Image = My.Resources.Gray_ULight
        End If

        If BitDataN(BitDataPolling(index, 11), 1) Then
            Me.PictureBoxIn2.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBoxIn2.Image = My.Resources.Gray_ULight
        End If


        If BitDataN(BitDataPolling(index, 11), 2) Then
            Me.PictureBox1.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox1.Image = My.Resources.Gray_ULight
        End If

        If BitDataN(BitDataPolling(index, 11), 3) Then
            Me.PictureBox2.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox2.Image = My.Resources.Gray_ULight
        End If


        ' Reading the flags into locals first lets bIn3–bIn5 feed both their images and the
        ' Linguister2 call without reading the bits again.
        Dim bIn3 As Boolean
        Dim bIn4 As Boolean
        Dim bIn5 As Boolean
        Dim bIn6 As Boolean
        Dim bIn7 As Boolean
        Dim bOut1 As Boolean


        ' These flags come from three different words: bits 3, 4, 5 and 8 of word 9, bit 0 of word
        ' 11, and bit 9 of word 10.
        bIn3 = BitDataN(BitDataPolling(index, 9), 3)
        bIn4 = BitDataN(BitDataPolling(index, 9), 4)
        bIn5 = BitDataN(BitDataPolling(index, 9), 5)
        bIn6 = BitDataN(BitDataPolling(index, 11), 0)
        bIn7 = BitDataN(BitDataPolling(index, 9), 8)
        bOut1 = BitDataN(BitDataPolling(index, 10), 9)

        If bIn3 Then
            Me.PictureBox3.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox3.Image = My.Resources.Gray_ULight
        End If


        If bIn4 Then
            Me.PictureBox4.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox4.Image = My.Resources.Gray_ULight
        End If


        If bIn5 Then
            Me.PictureBox7.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox7.Image = My.Resources.Gray_ULight
        End If

        ' Linguister2 is called after the three images are set and receives the same three flags.
        Linguister2(bIn3, bIn4, bIn5)

        If bIn6 Then
            Me.PictureBox6.Image = My.Resources.Green_Ulight
        Else
            Me.PictureBox6.Image = My.Resources.Gray_ULight
        End If

        If bIn7 Then
            Me.PictureBox8.Image = My.Resources.Green_Ulight

        Else
            Me.PictureBox8.Image = My.Resources.Gray_ULight

        End If

        If bOut1 Then
            Me.PictureBox9.Image = My.Resources.Green_Ulight

        Else
            Me.PictureBox9.Image = My.Resources.Gray_ULight

        End If


        ' Bit 8 of word 10 chooses between the two switch images. Bit 9 of the same word drives
        ' PictureBox9 above.
        If BitDataN(BitDataPolling(index, 10), 8) Then
            Me.PictureBox5.Image = My.Resources.开关_合 '输出刷新 开关

        Else
            Me.PictureBox5.Image = My.Resources.开关_断 '输出刷新 开关

        End If

        Me.Label100.Text = GetMonitorValue(RealTimeDataPolling(index, 52), 1) & "℃"
        Me.Label99.Text = GetMonitorValue(RealTimeDataPolling(index, 53), 1) & "℃"

        Me.Label98.Text = GetMonitorValue(RealTimeDataPolling(index, 54), 1) & "℃"

        Me.Label97.Text = GetMonitorValue(RealTimeDataPolling(index, 55), 1) & "℃"
        Me.Label96.Text = GetMonitorValue(RealTimeDataPolling(index, 56), 1) & "℃"
        Me.Label95.Text = GetMonitorValue(RealTimeDataPolling(index, 57), 1) & "℃"
        ' Column 74 is concatenated with the fixed text "-8-150" shown after it.
        Me.Label110.Text = RealTimeDataPolling(index, 74) & "-8-150"
        ' Columns 75 and 76 are in tenths with no unit, so a raw 123 displays as "12.3".
        Me.Label112.Text = Format(RealTimeDataPolling(index, 75) / 10, "0.0")
        Me.Label114.Text = Format(RealTimeDataPolling(index, 76) / 10, "0.0")
        ' Each part is concatenated as a raw number with no zero padding, so a column 78 value of
        ' 5 shows as "-5-" rather than "-05-". The year is "20" followed by column 77.
        Me.Label111.Text = "20" & RealTimeDataPolling(index, 77) & "-" & RealTimeDataPolling(index, 78) & "-" & RealTimeDataPolling(index, 79)
        ' Columns 80–82 give the date part and columns 84–86 the time part. Column 83 is not used.
        Me.Label113.Text = "20" & RealTimeDataPolling(index, 80) & "-" & RealTimeDataPolling(index, 81) & "-" & RealTimeDataPolling(index, 82) & " " & RealTimeDataPolling(index, 84) & ":" & RealTimeDataPolling(index, 85) & ":" & RealTimeDataPolling(index, 86)

        ' One list is reused for all three groups. It first collects alarm strings from bits 0–14
        ' of word 1, in bit order, so the strings appear in that order.
        Dim list As New List(Of String)
        '告警信息显示

        If BitState(BitDataPolling(index, 1), 0) Then
            list.Add(GetStr(UseStr.单体过压_告警))
        End If
        If BitState(BitDataPolling(index, 1), 1) Then
            list.Add(GetStr(UseStr.单体欠压_告警))
        End If
        If BitState(BitDataPolling(index, 1), 2) Then
            list.Add(GetStr(UseStr.总体过压_告警))
        End If
        If BitState(BitDataPolling(index, 1), 3) Then
            list.Add(GetStr(UseStr.总体欠压_告警))
        End If
        If BitState(BitDataPolling(index, 1), 4) Then
            list.Add(GetStr(UseStr.充电过流_告警))
        End If
        If BitState(BitDataPolling(index, 1), 5) Then
            list.Add(GetStr(UseStr.放电过流_告警))
        End If
        If BitState(BitDataPolling(index, 1), 6) Then
            list.Add(GetStr(UseStr.充电过温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 7) Then
            list.Add(GetStr(UseStr.放电过温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 8) Then
            list.Add(GetStr(UseStr.充电低温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 9) Then
            list.Add(GetStr(UseStr.放电低温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 10) Then
            list.Add(GetStr(UseStr.环境过温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 11) Then
            list.Add(GetStr(UseStr.环境低温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 12) Then
            list.Add(GetStr(UseStr.MOS过温_告警))
        End If
        If BitState(BitDataPolling(index, 1), 13) Then
            list.Add(GetStr(UseStr.电量低_告警))
        End If
        If BitState(BitDataPolling(index, 1), 14) Then
            list.Add(GetStr(UseStr.单体压差大))
        End If

        ' The box is rebuilt only if the count differs or a collected string is missing from it,
        ' so an unchanged state does not clear the box each cycle. Because only membership is
        ' checked, a box holding A, B and a new list of B, A counts as unchanged and keeps its old
        ' order. An empty list with an empty box also does nothing.
        If list.Count <> Me.ListBox1.Items.Count Then

            Me.ListBox1.Items.Clear()
            Me.ListBox1.Items.AddRange(list.ToArray())

        Else
            For Each item2 As String In list
                If Not Me.ListBox1.Items.Contains(item2) Then

                    Me.ListBox1.Items.Clear()
                    Me.ListBox1.Items.AddRange(list.ToArray())
                    Exit For
                End If
            Next
        End If

        ' The list must be cleared between groups, or alarm strings would carry over into the
        ' protection box. Protection strings come from bits 0–15 of word 4.
        list.Clear()
        '保护信息显示
        If BitState(BitDataPolling(index, 4), 0) Then
            list.Add(GetStr(UseStr.单体过压_保护))
        End If
        If BitState(BitDataPolling(index, 4), 1) Then
            list.Add(GetStr(UseStr.单体欠压_保护))
        End If
        If BitState(BitDataPolling(index, 4), 2) Then
            list.Add(GetStr(UseStr.总体过压_保护))
        End If
        If BitState(BitDataPolling(index, 4), 3) Then
            list.Add(GetStr(UseStr.总体欠压_保护))
        End If
        If BitState(BitDataPolling(index, 4), 4) Then
            list.Add(GetStr(UseStr.充电过流_保护))
        End If
        If BitState(BitDataPolling(index, 4), 5) Then
            list.Add(GetStr(UseStr.放电过流_保护))
        End If
        If BitState(BitDataPolling(index, 4), 6) Then
            list.Add(GetStr(UseStr.短路_保护))
        End If
        If BitState(BitDataPolling(index, 4), 7) Then
            list.Add(GetStr(UseStr.充电器高压_保护))
        End If
        If BitState(BitDataPolling(index, 4), 8) Then
            list.Add(GetStr(UseStr.充电器反接_保护))
        End If
        If BitState(BitDataPolling(index, 4), 9) Then
            list.Add(GetStr(UseStr.充电过温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 10) Then
            list.Add(GetStr(UseStr.放电过温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 11) Then
            list.Add(GetStr(UseStr.充电低温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 12) Then
            list.Add(GetStr(UseStr.放电低温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 13) Then
            list.Add(GetStr(UseStr.MOS过温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 14) Then
            list.Add(GetStr(UseStr.环境过温_保护))
        End If
        If BitState(BitDataPolling(index, 4), 15) Then
            list.Add(GetStr(UseStr.环境低温_保护))
        End If

        ' All 16 bits of word 4 are already used, so this one extra protection entry comes from
        ' bit 0 of word 5.
        If BitState(BitDataPolling(index, 5), 0) Then
            list.Add(GetStr(UseStr.单体压差大_保护))
        End If

        ' The protection box uses the same count and membership check as the alarm box above.
        If list.Count <> Me.ListBox2.Items.Count Then

            Me.ListBox2.Items.Clear()
            Me.ListBox2.Items.AddRange(list.ToArray())

        Else
            For Each item2 As String In list
                If Not Me.ListBox2.Items.Contains(item2) Then

                    Me.ListBox2.Items.Clear()
                    Me.ListBox2.Items.AddRange(list.ToArray())
                    Exit For
                End If
            Next
        End If

        ' Fault strings come from bits 0–7 of word 7. They are compared against ListBox3 with the
        ' same rebuild rule as the other two boxes.
        list.Clear()

        '故障信息显示
        If BitState(BitDataPolling(index, 7), 0) Then
            list.Add(GetStr(UseStr.充电MOS故障))
        End If
        If BitState(BitDataPolling(index, 7), 1) Then
            list.Add(GetStr(UseStr.放电MOS故障))
        End If
        If BitState(BitDataPolling(index, 7), 2) Then
            list.Add(GetStr(UseStr.NTC故障))
        End If
        If BitState(BitDataPolling(index, 7), 3) Then
            list.Add(GetStr(UseStr.电芯故障))
        End If
        If BitState(BitDataPolling(index, 7), 4) Then
            list.Add(GetStr(UseStr.电流采样故障))
        End If
        If BitState(BitDataPolling(index, 7), 5) Then
            list.Add(GetStr(UseStr.限流电路故障))
        End If
        If BitState(BitDataPolling(index, 7), 6) Then
            list.Add(GetStr(UseStr.MOS管温度故障))
        End If
        If BitState(BitDataPolling(index, 7), 7) Then
            list.Add(GetStr(UseStr.环境温度传感器故障))
        End If

        If list.Count <> Me.ListBox3.Items.Count Then

            Me.ListBox3.Items.Clear()
            Me.ListBox3.Items.AddRange(list.ToArray())

        Else
            For Each item2 As String In list
                If Not Me.ListBox3.Items.Contains(item2) Then

                    Me.ListBox3.Items.Clear()
                    Me.ListBox3.Items.AddRange(list.ToArray())
                    Exit For
                End If
            Next
        End If


        ' BatteryShow runs only after every label, image and list on the form has been refreshed
        ' for this index.
        BatteryShow()


    End Sub
End Class
