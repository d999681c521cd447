''' <summary>
''' 其他保护：BigConfig_Protect 的 19-23（单体压差大：使能、告警、保护、恢复、延时）、43（短路保护延时）、72（低电量告警）
''' </summary>
Public Class Frm_Other

    ''' <summary>
    ''' Captions are set first, then the fields are filled from BigConfig_Protect.
    ''' </summary>
    Private Sub Frm_Other_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Closing copies the fields back into BigConfig_Protect only; nothing here sends them to the
    ''' module.
    ''' </summary>
    Private Sub Frm_Other_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' Re-enabling the form acts as a signal. With ReadValueFlag True it reloads from the
    ''' configuration (as HPE100_8.InitValue does after restoring defaults); otherwise it stores the
    ''' current fields back.
    ''' </summary>
    Private Sub Frm_Other_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub ReadValue()
        Try
            ' Items 20 to 23 go to the four threshold fields in order, and item 19, the enable
            ' flag, is handled last.
            EditConfig_1.CValue = BigConfig_Protect.ConfigList(20).IndataValue
            EditConfig_2.CValue = BigConfig_Protect.ConfigList(21).IndataValue
            EditConfig_3.CValue = BigConfig_Protect.ConfigList(22).IndataValue
            EditConfig_4.CValue = BigConfig_Protect.ConfigList(23).IndataValue
            EditConfig_5.CValue = BigConfig_Protect.ConfigList(43).IndataValue
            EditConfig_6.CValue = BigConfig_Protect.ConfigList(72).IndataValue
            ' Only a stored 1 checks the box; any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(19).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' Uses the same item mapping as ReadValue, but there is no Try here, so an exception
        ' reaches the caller.
        BigConfig_Protect.ConfigList(20).IndataValue = EditConfig_1.CValue
        BigConfig_Protect.ConfigList(21).IndataValue = EditConfig_2.CValue
        BigConfig_Protect.ConfigList(22).IndataValue = EditConfig_3.CValue
        BigConfig_Protect.ConfigList(23).IndataValue = EditConfig_4.CValue
        BigConfig_Protect.ConfigList(43).IndataValue = EditConfig_5.CValue
        BigConfig_Protect.ConfigList(72).IndataValue = EditConfig_6.CValue
        ' The checkbox is stored back as 1 or 0.
        BigConfig_Protect.ConfigList(19).IndataValue = IIf(CheckBox1.Checked, 1, 0)
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            GroupBox1.Text = "单体压差大保护"
            CheckBox1.Text = "单体压差大告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护恢复"
            EditConfig_4.CName = "保护延时"
            GroupBox2.Text = "其他"
            EditConfig_5.CName = "短路保护延时"
            EditConfig_6.CName = "低电量告警"
        Else
            GroupBox1.Text = "Cell Volt Diff Protect"
            CheckBox1.Text = "Cell Volt Diff Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect Value"
            EditConfig_3.CName = "Release"
            EditConfig_4.CName = "Protect Delay"
            GroupBox2.Text = "Other"
            EditConfig_5.CName = "Short Circuit Delay"
            EditConfig_6.CName = "Low SOC Alarm"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The threshold panel is usable only while the alarm is enabled. This also runs when
        ' ReadValue changes Checked, but not when the loaded state equals the current one.
        Panel3.Enabled = CheckBox1.Checked
    End Sub
End Class
