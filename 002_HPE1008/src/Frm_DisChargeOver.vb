' Edits the cell and pack undervoltage protection settings stored in BigConfig_Protect.ConfigList.
' On load, captions are set for the current language and the stored values are copied into the
' controls. On close, the controls are copied back into the list. Each time the form becomes
' enabled again, ReadValueFlag decides whether it reloads from the list or pushes its edits into
' it. Each alarm-enable checkbox turns its group's panel on or off.
Imports HPE100.Common
Public Class Frm_DisChargeOver

    Private Sub Frm_DisChargeOver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub
    Private Sub Frm_DisChargeOver_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' Only the transition to enabled acts. When ReadValueFlag is true, any unsaved edits in the
    ''' controls are overwritten by the list's current values.
    ''' </summary>
    Private Sub Frm_DisChargeOver_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Indices 15 to 18 feed the cell group and 25 to 28 the pack group, while 14 and 24 hold the
    ''' two enable flags. If any read throws, a message is shown and the remaining controls keep
    ''' their old values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Protect.ConfigList(15).IndataValue
            EditConfig_2.CValue = BigConfig_Protect.ConfigList(16).IndataValue
            EditConfig_3.CValue = BigConfig_Protect.ConfigList(17).IndataValue
            EditConfig_4.CValue = BigConfig_Protect.ConfigList(18).IndataValue
            EditConfig_7.CValue = BigConfig_Protect.ConfigList(25).IndataValue
            EditConfig_8.CValue = BigConfig_Protect.ConfigList(26).IndataValue
            EditConfig_9.CValue = BigConfig_Protect.ConfigList(27).IndataValue
            EditConfig_10.CValue = BigConfig_Protect.ConfigList(28).IndataValue


            ' Only a stored 1 checks the box, so a stored 2 leaves it unchecked. Changing Checked
            ' here raises CheckedChanged, which updates the panel's Enabled state.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(14).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Protect.ConfigList(24).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same index mapping as ReadValue. There is no Try here, so a failure propagates to
    ''' the closing or enabled handler.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_Protect.ConfigList(15).IndataValue = EditConfig_1.CValue
        BigConfig_Protect.ConfigList(16).IndataValue = EditConfig_2.CValue
        BigConfig_Protect.ConfigList(17).IndataValue = EditConfig_3.CValue
        BigConfig_Protect.ConfigList(18).IndataValue = EditConfig_4.CValue
        BigConfig_Protect.ConfigList(25).IndataValue = EditConfig_7.CValue
        BigConfig_Protect.ConfigList(26).IndataValue = EditConfig_8.CValue
        BigConfig_Protect.ConfigList(27).IndataValue = EditConfig_9.CValue
        BigConfig_Protect.ConfigList(28).IndataValue = EditConfig_10.CValue

        ' Each checkbox is stored as 1 when checked and 0 when not.
        BigConfig_Protect.ConfigList(14).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Protect.ConfigList(24).IndataValue = IIf(CheckBox2.Checked, 1, 0)
    End Sub

    Private Sub Linguister()
        ' Any language other than Chinese or TraditionalChinese falls through to the English
        ' captions.
        If Language = _Language.Chinese Then
            GroupBox1.Text = "单体欠压保护"
            CheckBox1.Text = "单体欠压告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护恢复"
            EditConfig_4.CName = "保护延时"

            GroupBox3.Text = "总体欠压保护"
            CheckBox2.Text = "总体欠压告警使能"
            EditConfig_7.CName = "告警阈值"
            EditConfig_8.CName = "保护阈值"
            EditConfig_9.CName = "保护恢复"
            EditConfig_10.CName = "保护延时"
        ElseIf Language = _Language.TraditionalChinese Then
        Else
            GroupBox1.Text = "Cell UnderVolt Protect"
            CheckBox1.Text = "Cell UnderVolt Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect Value"
            EditConfig_3.CName = "Release"
            EditConfig_4.CName = "Protect Delay"

            GroupBox3.Text = "Pack UnderVolt Protect"
            CheckBox2.Text = "Pack UnderVolt Alarm Enable"
            EditConfig_7.CName = "Alarm Value"
            EditConfig_8.CName = "Protect Value"
            EditConfig_9.CName = "Release"
            EditConfig_10.CName = "Protect Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel holding this group's edit controls is usable only while the alarm is enabled.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

  
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub
End Class
