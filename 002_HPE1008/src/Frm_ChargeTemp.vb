''' <summary>
''' 充电温度保护：BigConfig_Protect 的 56-59（充电高温）和 60-63（充电低温），每段为使能、告警、保护、恢复
''' </summary>
Public Class Frm_ChargeTemp

    ''' <summary>
    ''' Linguister runs before ReadValue, so the captions are set even when ReadValue stops partway
    ''' on an exception.
    ''' </summary>
    Private Sub Frm_ChargeTemp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Every close writes all eight entries 56-63 back, whether or not anything was edited. An
    ''' exception from WriteValue is not caught here.
    ''' </summary>
    Private Sub Frm_ChargeTemp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' Only re-enabling does anything. ReadValueFlag then chooses the direction: True reloads the
    ''' controls from ConfigList, and False pushes the control values into ConfigList.
    ''' </summary>
    Private Sub Frm_ChargeTemp_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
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
    Private Sub ReadValue()
        Try
            ' These entries are read through Cint16 and written back through Cuint16 in
            ' WriteValue. Frm_ChargeOver uses the same pair on indexes 57-59 and 61-63, so both
            ' forms must convert each index the same way.
            EditConfig_1.CValue = Cint16(BigConfig_Protect.ConfigList(57).IndataValue)
            EditConfig_2.CValue = Cint16(BigConfig_Protect.ConfigList(58).IndataValue)
            EditConfig_3.CValue = Cint16(BigConfig_Protect.ConfigList(59).IndataValue)

            EditConfig_4.CValue = Cint16(BigConfig_Protect.ConfigList(61).IndataValue)
            EditConfig_5.CValue = Cint16(BigConfig_Protect.ConfigList(62).IndataValue)
            EditConfig_6.CValue = Cint16(BigConfig_Protect.ConfigList(63).IndataValue)

            ' Only a stored 1 shows as checked. Any other value shows as unchecked, and WriteValue
            ' then stores 0. If Checked changes, the CheckedChanged handlers below switch the
            ' matching panel.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(56).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Protect.ConfigList(60).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' 写入设定值
    ''' </summary>
    Private Sub WriteValue()
        '高温
        BigConfig_Protect.ConfigList(57).IndataValue = Cuint16(CShort(EditConfig_1.CValue))
        ' CShort turns CValue into a 16-bit signed value before Cuint16 and throws if it does not
        ' fit. For a fractional value it rounds half to even, so 2.5 becomes 2. WriteValue has no
        ' Try, so entries written before the failing line stay changed.
        BigConfig_Protect.ConfigList(58).IndataValue = Cuint16(CShort(EditConfig_2.CValue))
        BigConfig_Protect.ConfigList(59).IndataValue = Cuint16(CShort(EditConfig_3.CValue))
        '低温
        BigConfig_Protect.ConfigList(61).IndataValue = Cuint16(CShort(EditConfig_4.CValue))
        BigConfig_Protect.ConfigList(62).IndataValue = Cuint16(CShort(EditConfig_5.CValue))
        BigConfig_Protect.ConfigList(63).IndataValue = Cuint16(CShort(EditConfig_6.CValue))
        '告警使能
        BigConfig_Protect.ConfigList(56).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        ' Flags are always stored as 1 or 0.
        BigConfig_Protect.ConfigList(60).IndataValue = IIf(CheckBox2.Checked, 1, 0)
    End Sub

    Private Sub Linguister()
        ' Every language other than Chinese gets the English captions.
        If Common.Language = Common._Language.Chinese Then
            GroupBox1.Text = "充电高温保护"
            CheckBox1.Text = "充电高温告警使能"
            EditConfig_1.CName = "告警阈值"
            EditConfig_2.CName = "保护阈值"
            EditConfig_3.CName = "保护恢复"

            GroupBox3.Text = "充电低温保护"
            CheckBox2.Text = "充电低温告警使能"
            EditConfig_4.CName = "告警阈值"
            EditConfig_5.CName = "保护阈值"
            EditConfig_6.CName = "保护恢复"
        Else
            GroupBox1.Text = "CHG OverTemp Protect"
            CheckBox1.Text = "CHG OverTemp Alarm Enable"
            EditConfig_1.CName = "Alarm Value"
            EditConfig_2.CName = "Protect"
            EditConfig_3.CName = "Release"

            GroupBox3.Text = "CHG UnderTemp Protect"
            CheckBox2.Text = "CHG UnderTemp Alarm Enable"
            EditConfig_4.CName = "Alarm Value"
            EditConfig_5.CName = "Protect"
            EditConfig_6.CName = "Release"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel follows the checkbox, including when ReadValue sets it. WriteValue still
        ' writes the threshold entries while the panel is disabled.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Same rule for the low-temperature group: Panel5 is usable only while CheckBox2 is
        ' checked.
        Panel5.Enabled = CheckBox2.Checked
    End Sub

End Class
