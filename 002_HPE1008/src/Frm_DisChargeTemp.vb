''' <summary>
''' 放电温度保护
''' </summary>
''' <remarks></remarks>
Public Class Frm_DisChargeTemp

    ''' <summary>
    ''' Labels are set before ReadValue so the controls show the current language and the stored
    ''' settings together when the form first appears.
    ''' </summary>
    Private Sub Frm_DisChargeTemp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Closing the form copies the edited values back into BigConfig_Protect, so edits are kept in
    ''' the shared configuration list.
    ''' </summary>
    Private Sub Fem_DisChargeTemp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_DisChargeTemp_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' This only acts when the form becomes enabled again. ReadValueFlag picks the direction:
        ' True reloads the controls from the configuration, and False pushes the control values
        ' into it.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 读取设定值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadValue()

        ' Indices 65–67 feed the first group's three editors and 69–71 the second group's. Indices
        ' 64 and 68 hold the two enable flags. If any step throws, the assignments after it are
        ' skipped.
        Try
            EditConfig_1.CValue = Cint16(BigConfig_Protect.ConfigList(65).IndataValue)
            EditConfig_2.CValue = Cint16(BigConfig_Protect.ConfigList(66).IndataValue)
            EditConfig_3.CValue = Cint16(BigConfig_Protect.ConfigList(67).IndataValue)

            EditConfig_4.CValue = Cint16(BigConfig_Protect.ConfigList(69).IndataValue)
            EditConfig_5.CValue = Cint16(BigConfig_Protect.ConfigList(70).IndataValue)
            EditConfig_6.CValue = Cint16(BigConfig_Protect.ConfigList(71).IndataValue)

            ' The box is checked only when the stored value is exactly 1; any other value unchecks
            ' it. Setting Checked also raises CheckedChanged, which updates the panel's enabled
            ' state.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(64).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Protect.ConfigList(68).IndataValue = 1, True, False)

        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub


    ''' <summary>
    ''' 写入设定值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()
        '高温
        BigConfig_Protect.ConfigList(65).IndataValue = Cuint16(CShort(EditConfig_1.CValue))
        ' Each value goes through CShort and then Cuint16, the reverse of the Cint16 path in
        ' ReadValue. There is no Try here, so a CValue outside -32768..32767 makes CShort throw.
        BigConfig_Protect.ConfigList(66).IndataValue = Cuint16(CShort(EditConfig_2.CValue))
        BigConfig_Protect.ConfigList(67).IndataValue = Cuint16(CShort(EditConfig_3.CValue))
        '低温
        BigConfig_Protect.ConfigList(69).IndataValue = Cuint16(CShort(EditConfig_4.CValue))
        BigConfig_Protect.ConfigList(70).IndataValue = Cuint16(CShort(EditConfig_5.CValue))
        BigConfig_Protect.ConfigList(71).IndataValue = Cuint16(CShort(EditConfig_6.CValue))
        '告警使能
        BigConfig_Protect.ConfigList(64).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        ' The flags are written as 1 or 0, matching the "= 1" test in ReadValue.
        BigConfig_Protect.ConfigList(68).IndataValue = IIf(CheckBox2.Checked, 1, 0)

    End Sub


    ''' <summary>
    ''' 语言
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Linguister()
        ' Chinese selects the Chinese captions. Any other language except en_US gets the English
        ' captions below.
        If Common.Language = Common._Language.zh_CHN Then
            GroupBox1.Text = "放电高温保护"
            CheckBox1.Text = "放电高温告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护恢复"

            GroupBox3.Text = "放电低温保护"
            CheckBox2.Text = "放电低温告警使能"
            EditConfig_4.CName = "告警阈值"
            EditConfig_5.CName = "保护阈值"
            EditConfig_6.CName = "保护恢复"

        ElseIf Common.Language = Common._Language.en_US Then
            ' en_US returns early and keeps the captions already set on the controls.
            Return
        Else
            GroupBox1.Text = "DSG OverTemp Protect"
            CheckBox1.Text = "DSG OverTemp Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect"
            EditConfig_3.CName = "Release"

            GroupBox3.Text = "DSG UnderTemp Protect"
            CheckBox2.Text = "DSG UnderTemp Alarm Enable"
            EditConfig_4.CName = "Alarm Value"
            EditConfig_5.CName = "Protect"
            EditConfig_6.CName = "Release"

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking the box disables everything inside Panel3.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' CheckBox2 drives Panel5 in the same way.
        Panel5.Enabled = CheckBox2.Checked
    End Sub

End Class
