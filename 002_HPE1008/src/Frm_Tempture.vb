''' <summary>
''' Edits the temperature protection settings held in the shared list
''' Define_HPE100_8.BigConfig_Protect.ConfigList, entries 44 to 71, which fall into seven groups of
''' four. In each group the first entry is an enable flag shown by a check box, and the next three
''' are the alarm, protect and release values shown in EditConfig controls. ReadValue copies the
''' list into the controls and WriteValue copies the controls back. Loading the form reads, closing
''' it writes, and re-enabling it reads or writes depending on the shared ReadValueFlag. Each check
''' box turns its own panel on or off as the user changes it.
''' </summary>
Public Class Frm_Tempture
    Private Sub Frm_Tempture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Labels are set before any values are loaded. Setting Checked inside ReadValue raises
        ' CheckedChanged only if the value differs from the designer state, so a panel keeps its
        ' designer Enabled state whenever the flag already matches.
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Tempture_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The edits are left in the shared list, so code that reads the list after the form closes
        ' sees the last values shown here. WriteValue has no Try, so a conversion error raised
        ' here escapes from the closing handler.
        WriteValue()

    End Sub

    Private Sub Frm_Tempture_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does anything; becoming disabled reads and writes nothing.
        If Me.Enabled Then
            ' The shared flag picks the direction. When it is True, controls are refreshed from
            ' the list, for example after the list was filled elsewhere while this form was
            ' disabled. When it is False, the current control values are pushed into the list.
            If Define_HPE100_8.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub ReadValue()
        ' Any failure, such as a list with fewer than 72 entries or a failing conversion, stops
        ' the copy partway. Controls set before the failure keep their new values and the rest
        ' keep their old ones, and then a message naming this form and method is shown.
        Try
            'MOS过高温保护
            EditConfig_1.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(45).IndataValue) 'MOS过高温预告警阈值
            EditConfig_2.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(46).IndataValue) 'MOS过高温保护阈值
            EditConfig_3.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(47).IndataValue) 'MOS过高温释放阈值
            'ENV欠温保护
            EditConfig_4.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(49).IndataValue) 'ENV欠温预告警阈值
            EditConfig_5.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(50).IndataValue) 'ENV欠温保护阈值
            EditConfig_6.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(51).IndataValue) 'ENV欠温保护恢复阈值
            'ENV过温保护
            EditConfig_7.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(53).IndataValue) 'ENV过温预告警阈值
            EditConfig_8.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(54).IndataValue) 'ENV过温保护阈值
            EditConfig_9.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(55).IndataValue) 'ENV过温保护恢复阈值

            ' Only a stored value of exactly 1 checks the box. A stored 2 shows unchecked, and
            ' WriteValue then stores 0, so any value other than 1 becomes 0 after one round trip.
            CheckBox1.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(44).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(48).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(52).IndataValue = 1, True, False)

            '充电高温保护
            EditConfig_12.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(57).IndataValue) 'BMS充电过温预告警阈值
            EditConfig_11.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(58).IndataValue) 'BMS充电过温保护阈值
            EditConfig_10.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(59).IndataValue) 'BMS充电过温保护恢复阈值
            '充电低温保护
            EditConfig_15.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(61).IndataValue) 'BMS充电欠温预告警阈值
            EditConfig_14.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(62).IndataValue) 'BMS充电欠温保护阈值
            EditConfig_13.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(63).IndataValue) 'BMS充电欠温保护恢复阈值

            ' Indexes 56 and 60 are the enable flags that sit just before the charge
            ' over-temperature and under-temperature threshold triples.
            CheckBox4.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(56).IndataValue = 1, True, False)
            CheckBox5.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(60).IndataValue = 1, True, False)

            '放电高温保护
            EditConfig_18.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(65).IndataValue) 'BMS放电过温预告警阈值
            EditConfig_17.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(66).IndataValue) 'BMS放电过温保护阈值
            EditConfig_16.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(67).IndataValue) 'BMS放电过温保护恢复阈值
            '放电低温保护
            EditConfig_21.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(69).IndataValue) 'BMS放电欠温预告警阈值
            EditConfig_20.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(70).IndataValue) 'BMS放电欠温保护阈值
            EditConfig_19.CValue = Cint16(Define_HPE100_8.BigConfig_Protect.ConfigList(71).IndataValue) 'BMS放电欠温保护恢复阈值

            CheckBox6.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(64).IndataValue = 1, True, False)
            CheckBox7.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(68).IndataValue = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' This is the reverse of ReadValue and uses the same index-to-control mapping. Every threshold
    ''' is written even when its check box is cleared and its panel is disabled. Each index is
    ''' written once, so the order of the writes does not change the result.
    ''' </summary>
    Private Sub WriteValue()

        'MOS过高温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(45).IndataValue = Cuint16(CType(EditConfig_1.CValue, Int16)) 'MOS过高温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(46).IndataValue = Cuint16(CType(EditConfig_2.CValue, Int16)) 'MOS过高温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(47).IndataValue = Cuint16(CType(EditConfig_3.CValue, Int16)) 'MOS过高温释放阈值
        'ENV欠温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(49).IndataValue = Cuint16(CType(EditConfig_4.CValue, Int16)) 'ENV欠温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(50).IndataValue = Cuint16(CType(EditConfig_5.CValue, Int16)) 'ENV欠温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(51).IndataValue = Cuint16(CType(EditConfig_6.CValue, Int16)) 'ENV欠温保护恢复阈值
        'ENV过温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(53).IndataValue = Cuint16(CType(EditConfig_7.CValue, Int16)) 'ENV过温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(54).IndataValue = Cuint16(CType(EditConfig_8.CValue, Int16)) 'ENV过温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(55).IndataValue = Cuint16(CType(EditConfig_9.CValue, Int16)) 'ENV过温保护恢复阈值

        ' IIf returns an Object holding 1 or 0, and it is converted implicitly when assigned to
        ' IndataValue. Checked gives 1 and cleared gives 0.
        Define_HPE100_8.BigConfig_Protect.ConfigList(44).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_HPE100_8.BigConfig_Protect.ConfigList(48).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        Define_HPE100_8.BigConfig_Protect.ConfigList(52).IndataValue = IIf(CheckBox3.Checked, 1, 0)


        '充电高温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(57).IndataValue = Cuint16(CType(EditConfig_12.CValue, Int16)) 'BMS充电过温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(58).IndataValue = Cuint16(CType(EditConfig_11.CValue, Int16)) 'BMS充电过温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(59).IndataValue = Cuint16(CType(EditConfig_10.CValue, Int16)) 'BMS充电过温保护恢复阈值
        '充电低温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(61).IndataValue = Cuint16(CType(EditConfig_15.CValue, Int16)) 'BMS充电欠温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(62).IndataValue = Cuint16(CType(EditConfig_14.CValue, Int16)) 'BMS充电欠温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(63).IndataValue = Cuint16(CType(EditConfig_13.CValue, Int16)) 'BMS充电欠温保护恢复阈值

        ' These are the flags for the charge over-temperature (56) and under-temperature (60)
        ' groups.
        Define_HPE100_8.BigConfig_Protect.ConfigList(56).IndataValue = IIf(CheckBox4.Checked, 1, 0)
        Define_HPE100_8.BigConfig_Protect.ConfigList(60).IndataValue = IIf(CheckBox5.Checked, 1, 0)

        '放电高温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(65).IndataValue = Cuint16(CType(EditConfig_18.CValue, Int16)) 'BMS放电过温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(66).IndataValue = Cuint16(CType(EditConfig_17.CValue, Int16)) 'BMS放电过温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(67).IndataValue = Cuint16(CType(EditConfig_16.CValue, Int16)) 'BMS放电过温保护恢复阈值
        '放电低温保护
        Define_HPE100_8.BigConfig_Protect.ConfigList(69).IndataValue = Cuint16(CType(EditConfig_21.CValue, Int16)) 'BMS放电欠温预告警阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(70).IndataValue = Cuint16(CType(EditConfig_20.CValue, Int16)) 'BMS放电欠温保护阈值
        Define_HPE100_8.BigConfig_Protect.ConfigList(71).IndataValue = Cuint16(CType(EditConfig_19.CValue, Int16)) 'BMS放电欠温保护恢复阈值

        ' These are the flags for the discharge over-temperature (64) and under-temperature (68)
        ' groups.
        Define_HPE100_8.BigConfig_Protect.ConfigList(64).IndataValue = IIf(CheckBox6.Checked, 1, 0)
        Define_HPE100_8.BigConfig_Protect.ConfigList(68).IndataValue = IIf(CheckBox7.Checked, 1, 0)

    End Sub

    ''' <summary>
    ''' Chinese gives Chinese labels and Taiwan leaves the designer labels unchanged. Every other
    ''' language gives English.
    ''' </summary>
    Private Sub Linguister()
        ' For each group the Chinese and English branches set the group box caption, the check box
        ' text, and the three names in alarm, protect, release order. The names follow the same
        ' reversed EditConfig numbering that ReadValue uses.
        If Common.Language = Common._Language.Chinese Then
            '中文简体
            GroupBox1.Text = "MOS高温保护"
            CheckBox1.Text = "MOS高温告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护恢复"

            GroupBox3.Text = "环境低温保护"
            CheckBox2.Text = "环境低温告警使能"
            EditConfig_4.CName = "告警阈值"
            EditConfig_5.CName = "保护阈值"
            EditConfig_6.CName = "保护恢复"

            GroupBox5.Text = "环境高温保护"
            CheckBox3.Text = "环境高温告警使能"
            EditConfig_7.CName = "告警阈值"
            EditConfig_8.CName = "保护阈值"
            EditConfig_9.CName = "保护恢复"


            ' In the charge and discharge groups the highest-numbered EditConfig gets the alarm
            ' name, which matches its lower list index in ReadValue.
            GroupBox7.Text = "充电高温保护"
            CheckBox4.Text = "充电高温告警使能"
            EditConfig_12.CName = "告警阈值"
            EditConfig_11.CName = "保护阈值"
            EditConfig_10.CName = "保护恢复"

            GroupBox9.Text = "充电低温保护"
            CheckBox5.Text = "充电低温告警使能"
            EditConfig_15.CName = "告警阈值"
            EditConfig_14.CName = "保护阈值"
            EditConfig_13.CName = "保护恢复"

            GroupBox11.Text = "放电高温保护"
            CheckBox6.Text = "放电高温告警使能"
            EditConfig_18.CName = "告警阈值"
            EditConfig_17.CName = "保护阈值"
            EditConfig_16.CName = "保护恢复"

            GroupBox13.Text = "放电低温保护"
            CheckBox7.Text = "放电低温告警使能"
            EditConfig_21.CName = "告警阈值"
            EditConfig_20.CName = "保护阈值"
            EditConfig_19.CName = "保护恢复"
        ElseIf Common.Language = Common._Language.Taiwan Then
        Else
            ' This branch covers every language that is neither Chinese nor Taiwan.
            GroupBox1.Text = "MOS OverTemp Protect"
            CheckBox1.Text = "MOS OverTemp Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect Value"
            EditConfig_3.CName = "Release"

            GroupBox3.Text = "ENV UnderTemp Protect"
            CheckBox2.Text = "ENV UnderTemp Alarm Enable"
            EditConfig_4.CName = "Alarm Value"
            EditConfig_5.CName = "Protect Value"
            EditConfig_6.CName = "Release"

            GroupBox5.Text = "ENV OverTemp Protect"
            CheckBox3.Text = "ENV OverTempAlarm Enable"
            EditConfig_7.CName = "Alarm Value"
            EditConfig_8.CName = "Protect Value"
            EditConfig_9.CName = "Release"

            GroupBox7.Text = "CHG OverTemp Protect"
            CheckBox4.Text = "CHG OverTemp Alarm Enable"
            EditConfig_12.CName = "Alarm Value"
            EditConfig_11.CName = "Protect Value"
            EditConfig_10.CName = "Release"

            GroupBox9.Text = "CHG UnderTemp Protect"
            CheckBox5.Text = "CHG UnderTemp Alarm Enable"
            EditConfig_15.CName = "Alarm Value"
            EditConfig_14.CName = "Protect Value"
            EditConfig_13.CName = "Release"

            GroupBox11.Text = "DSG OverTemp Protect"
            CheckBox6.Text = "DSG OverTemp Alarm Enable"
            EditConfig_18.CName = "Alarm Value"
            EditConfig_17.CName = "Protect"
            EditConfig_16.CName = "Release"

            GroupBox13.Text = "DSG UnderTemp Protect"
            CheckBox7.Text = "DSG UnderTemp Alarm Enable"
            EditConfig_21.CName = "Alarm Value"
            EditConfig_20.CName = "Protect"
            EditConfig_19.CName = "Release"
        End If

    End Sub

    ''' <summary>
    ''' Check box n drives Panel 2n+1, so 1 drives 3 and 7 drives 15. Disabling a panel only blocks
    ''' editing; the values it holds are still written by WriteValue.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel7.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel9.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel11.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel13.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' This is the last pair. CheckBox7 holds the flag at index 68, and Panel15 is enabled or
        ' disabled to match it.
        Panel15.Enabled = CheckBox7.Checked
    End Sub
End Class
