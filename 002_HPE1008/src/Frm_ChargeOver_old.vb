''' <summary>
''' Keeps a shared protection-settings list and this form's controls in step for two groups, one per
''' cell and one per pack. Twelve numeric editors map to list entries 1–6 and 8–13. Two checkboxes
''' map to entries 0 and 7, which hold enable flags as 1 or 0. Loading sets the captions and then
''' copies the list into the controls. Re-enabling the form either reloads or stores, depending on
''' Define_HPE100_8.ReadValueFlag, and closing the form always stores the control values back into
''' the list.
''' </summary>
Public Class Frm_ChargeOver_old

    Private Sub Frm_ChargeOver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before the values are loaded, so the checkbox handlers that ReadValue
        ' may trigger run on a fully labelled form.
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_ChargeOver_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' This runs only when the form becomes enabled again. Disabling it neither reads nor
        ' writes.
        If Me.Enabled Then
            If Define_HPE100_8.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ChargeOver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' If any entry fails, the message box reports it and the assignments after that point are
    ''' skipped, so some controls can keep old values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(1).IndataValue
            EditConfig_2.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(2).IndataValue
            EditConfig_3.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(3).IndataValue
            EditConfig_4.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(4).IndataValue
            EditConfig_5.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(5).IndataValue
            EditConfig_6.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(6).IndataValue
            ' Entry 7 is skipped here because it is the pack enable flag, so editors 7–12 map to
            ' entries 8–13.
            EditConfig_7.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(8).IndataValue
            EditConfig_8.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(9).IndataValue
            EditConfig_9.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(10).IndataValue
            EditConfig_10.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(11).IndataValue
            EditConfig_11.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(12).IndataValue
            EditConfig_12.CValue = Define_HPE100_8.BigConfig_Protect.ConfigList(13).IndataValue

            ' Only a stored value of exactly 1 checks the box. For example, 0 or 2 both leave it
            ' unchecked. Changing Checked raises CheckedChanged, which updates the matching panel.
            CheckBox1.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(0).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_HPE100_8.BigConfig_Protect.ConfigList(7).IndataValue = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue" _
            , MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Every CValue must convert to an unsigned 16-bit value from 0 through 65535, or CUShort
    ''' throws. No Try is used here, so entries written before the failing one keep their new values
    ''' and the exception reaches the caller, either the FormClosing or the EnabledChanged handler.
    ''' </summary>
    Private Sub WriteValue()
        Define_HPE100_8.BigConfig_Protect.ConfigList(1).IndataValue = CUShort(EditConfig_1.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(2).IndataValue = CUShort(EditConfig_2.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(3).IndataValue = CUShort(EditConfig_3.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(4).IndataValue = CUShort(EditConfig_4.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(5).IndataValue = CUShort(EditConfig_5.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(6).IndataValue = CUShort(EditConfig_6.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(8).IndataValue = CUShort(EditConfig_7.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(9).IndataValue = CUShort(EditConfig_8.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(10).IndataValue = CUShort(EditConfig_9.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(11).IndataValue = CUShort(EditConfig_10.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(12).IndataValue = CUShort(EditConfig_11.CValue)
        Define_HPE100_8.BigConfig_Protect.ConfigList(13).IndataValue = CUShort(EditConfig_12.CValue)

        ' IIf returns Object, so 1 or 0 is converted on assignment. The flags use the same 1/0
        ' encoding that ReadValue tests.
        Define_HPE100_8.BigConfig_Protect.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1I, 0)
        Define_HPE100_8.BigConfig_Protect.ConfigList(7).IndataValue = IIf(CheckBox2.Checked, 1I, 0)
    End Sub

    Private Sub Linguister()
        ' The Chinese and English branches label the same controls in the same order. The TAIWAN
        ' branch assigns nothing, so the captions from the designer stay in place.
        If SmartGen.Common.Language = SmartGen.Common._Language.CHINA Then

            GroupBox1.Text = "单体过压保护"
            CheckBox1.Text = "单体过压告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "返回电压"
            EditConfig_4.CName = "保护延时"
            EditConfig_5.CName = "返回SOC"
            EditConfig_6.CName = "返回电流"

            GroupBox3.Text = "总体过压保护"
            CheckBox2.Text = "总体过压告警使能"
            EditConfig_7.CName = "告警阈值"
            EditConfig_8.CName = "保护阈值"
            EditConfig_9.CName = "保护恢复"
            EditConfig_10.CName = "保护延时"
            EditConfig_11.CName = "返回SOC"
            EditConfig_12.CName = "返回电流"

        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.TAIWAN Then
        Else
            GroupBox1.Text = "Cell OverVolt Protect"
            CheckBox1.Text = "Cell OverVolt Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect Value"
            EditConfig_3.CName = "Return Volt"
            EditConfig_4.CName = "Protect Delay"
            EditConfig_5.CName = "Return SOC"
            EditConfig_6.CName = "Return Current"

            GroupBox3.Text = "Pack OverVolt Protect"
            CheckBox2.Text = "Pack OverVolt Alarm Enable"
            EditConfig_7.CName = "Alarm Value"
            EditConfig_8.CName = "Protect Value"
            EditConfig_9.CName = "Release"
            EditConfig_10.CName = "Protect Delay"
            EditConfig_11.CName = "Return SOC"
            EditConfig_12.CName = "Return Current"

        End If

    End Sub

    ''' <summary>
    ''' Panel3's controls can be used only while the cell alarm is enabled, and the same rule
    ''' applies when ReadValue sets the box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub


    ''' <summary>
    ''' Panel5 follows the pack enable checkbox in the same way that Panel3 follows the cell enable
    ''' checkbox.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub


End Class
