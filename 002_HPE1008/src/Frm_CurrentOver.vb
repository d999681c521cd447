''' <summary>
''' Binds a form's editing controls to slots in BigConfig_Protect.ConfigList and keeps the two in
''' sync. Slots 29–33 form the charge group (labelled via GroupBox1) and slots 34–39 and 42 the
''' discharge group (GroupBox3), with slots 29 and 34 as on/off flags shown by the check boxes.
''' Values are read into the controls on load, written back on closing, and copied one way or the
''' other whenever the form is re-enabled. Labels are set in code by language before the first read.
''' </summary>
Public Class Frm_CurrentOver
    Private Sub Frm_CurrentOver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_CurrentOver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' Runs only on re-enable; ReadValueFlag picks the direction, so the same event can either
    ''' refresh the controls or save their edits.
    ''' </summary>
    Private Sub Frm_CurrentOver_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Slots 34, 40 and 41 are not edit fields here, so the edit boxes map to 30–33, 35–39 and then
    ''' 42. On an exception, the controls already assigned keep their new values and the rest keep
    ''' their old ones.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Protect.ConfigList(30).IndataValue
            EditConfig_2.CValue = BigConfig_Protect.ConfigList(31).IndataValue
            EditConfig_3.CValue = BigConfig_Protect.ConfigList(32).IndataValue
            EditConfig_4.CValue = BigConfig_Protect.ConfigList(33).IndataValue
            EditConfig_5.CValue = BigConfig_Protect.ConfigList(35).IndataValue
            EditConfig_6.CValue = BigConfig_Protect.ConfigList(36).IndataValue
            EditConfig_7.CValue = BigConfig_Protect.ConfigList(37).IndataValue
            EditConfig_8.CValue = BigConfig_Protect.ConfigList(38).IndataValue
            EditConfig_9.CValue = BigConfig_Protect.ConfigList(39).IndataValue
            EditConfig_10.CValue = BigConfig_Protect.ConfigList(42).IndataValue
            ' A box is checked only when the stored value is exactly 1; a stored 2 shows as
            ' unchecked.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(29).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Protect.ConfigList(34).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so an out-of-range index or a bad value surfaces in FormClosing or
    ''' EnabledChanged.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_Protect.ConfigList(30).IndataValue = EditConfig_1.CValue
        BigConfig_Protect.ConfigList(31).IndataValue = EditConfig_2.CValue
        BigConfig_Protect.ConfigList(32).IndataValue = EditConfig_3.CValue
        BigConfig_Protect.ConfigList(33).IndataValue = EditConfig_4.CValue
        BigConfig_Protect.ConfigList(35).IndataValue = EditConfig_5.CValue
        BigConfig_Protect.ConfigList(36).IndataValue = EditConfig_6.CValue
        BigConfig_Protect.ConfigList(37).IndataValue = EditConfig_7.CValue
        BigConfig_Protect.ConfigList(38).IndataValue = EditConfig_8.CValue
        BigConfig_Protect.ConfigList(39).IndataValue = EditConfig_9.CValue
        BigConfig_Protect.ConfigList(42).IndataValue = EditConfig_10.CValue
        ' Flags are saved as 1 or 0 only, so a stored 2 read by ReadValue comes back as 0.
        BigConfig_Protect.ConfigList(29).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Protect.ConfigList(34).IndataValue = IIf(CheckBox2.Checked, 1, 0)
    End Sub

    Private Sub Linguister()
        ' The _Other branch sets nothing, so the designer texts stay.
        If SmartGen.Common.Language = SmartGen.Common._Language.Chinese Then
            GroupBox1.Text = "充电过流保护"
            CheckBox1.Text = "充电过流告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护延时"
            EditConfig_4.CName = "返回电流"
            GroupBox3.Text = "放电过流保护"
            CheckBox2.Text = "放电过流告警使能"
            EditConfig_5.CName = "告警阈值"
            EditConfig_6.CName = "保护阈值1"
            EditConfig_7.CName = "保护延时1"
            EditConfig_8.CName = "保护阈值2"
            EditConfig_9.CName = "保护延时2"
            EditConfig_10.CName = "返回电流"
        ElseIf SmartGen.Common.Language = SmartGen.Common._Language._Other Then
        Else
            GroupBox1.Text = "CHG OverCurrent Protect"
            CheckBox1.Text = "CHG OverCurrent Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect Value"
            EditConfig_3.CName = "Protect Delay"
            EditConfig_4.CName = "Return"
            GroupBox3.Text = "DSG OverCurrent Protect"
            CheckBox2.Text = "DSG OverCurrent Alarm Enable"
            EditConfig_5.CName = "Alarm Value"
            EditConfig_6.CName = "Protect Value 1"
            EditConfig_7.CName = "Protect Delay 1"
            EditConfig_8.CName = "Protect Value 2"
            EditConfig_9.CName = "Protect Delay 2"
            EditConfig_10.CName = "Return"
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires only on an actual change, so if ReadValue leaves the box in its current
    ''' state, Panel3 keeps whatever enabled state it already had.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub
End Class
