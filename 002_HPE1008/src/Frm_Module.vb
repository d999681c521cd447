' This form edits the module settings held in BigConfig_Module: the password, the input and output
' selections, two free-text fields and the module address. It also sends single serial-setting
' writes and shows a mode tooltip. On Load it fills the combo boxes and then ReadValue copies the
' ConfigList entries into the controls. WriteValue copies them back when the form closes, and when
' the form is re-enabled while ReadValueFlag is false. The SET buttons queue one write at a time
' through JZDataBuf and ComCmd.WriteJZData and do nothing while a write is already pending.
Imports HPE100.Common
Public Class Frm_Module
    ''' <summary>
    ''' Whitelist for TextBox1_KeyPress, so only decimal digits can be typed into the password box.
    ''' </summary>
    Const charSet As String = "0123456789"
    ''' <summary>
    ''' Tracks whether the password is shown in plain text; PictureBox1_Click flips it and swaps the
    ''' eye icon to match.
    ''' </summary>
    Private isOpen1 As Boolean = False

    ''' <summary>
    ''' Tooltip texts for the heat-mode help icon; the Chinese text is also passed as the
    ''' Traditional Chinese variant.
    ''' </summary>
    Private Mod_1_Str_CN = "模式1:充电加热,结合充电低温保护状态和电芯温度开启和关闭加热"
    Private Mod_1_Str_EN = "Mode 1: For heating during charging, it will start and stop based on the low temperature protection status and temperature of battery cell."
    Private Mod_2_Str_CN = "模式2:对于充电加热,结合充电低温保护状态开启和关闭加热;对于放电加热,结合电芯温度和电芯电压开启和关闭加热"
    Private Mod_2_Str_EN = "Mode 2: For heating during charging, it will start and stop based on the low temperature protection status. For heating during discharging, it will start and stop based on the temperature and voltage of battery cell."

    ''' <summary>
    ''' A single tooltip form that is reused, moved and shown or hidden rather than created for each
    ''' hover.
    ''' </summary>
    Public frm_Tip As New Frm_Remark

    ''' <summary>
    ''' Runs only when the form becomes enabled: ReadValueFlag chooses between reloading the
    ''' controls from the config and saving the controls into it.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the control values into BigConfig_Module before the form closes, so edits are kept
    ''' even without pressing a button.
    ''' </summary>
    Private Sub Frm_Module_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ' The combo groups (1/4/10, 2/5/11, 3/6/12) get identical item lists; Bit_C and StopBit_C
        ' are passed for all three languages.
        AddComboItem(ComboBox1, Bit_C, Bit_C, Bit_C)
        AddComboItem(ComboBox4, Bit_C, Bit_C, Bit_C)
        AddComboItem(ComboBox10, Bit_C, Bit_C, Bit_C)

        AddComboItem(ComboBox2, StopBit_C, StopBit_C, StopBit_C)
        AddComboItem(ComboBox5, StopBit_C, StopBit_C, StopBit_C)
        AddComboItem(ComboBox11, StopBit_C, StopBit_C, StopBit_C)

        AddComboItem(ComboBox3, Partial_C, Partial_TW, Partial_E)
        AddComboItem(ComboBox6, Partial_C, Partial_TW, Partial_E)
        AddComboItem(ComboBox12, Partial_C, Partial_TW, Partial_E)

        AddComboItem(ComboBox26, InputAV_C, InputAV_TW, InputAV_E)
        AddComboItem(ComboBox25, Input_C, Input_TW, Input_E)

        AddComboItem(ComboBox14, OutputAV_C, OutputAV_TW, OutputAV_E)
        AddComboItem(ComboBox15, Output_C, Output_TW, Output_E)

        AddComboItem(ComboBox20, HeatMode_C, HeatMode_TW, HeatMode_E)

        ' The combos are filled before ReadValue runs, so the SelectedIndex values it assigns
        ' refer to items that already exist.
        CheckBox1.Checked = 0
        TextBox1.Enabled = CheckBox1.Checked

        ReadValue()
    End Sub


    ''' <summary>
    ''' Maps ConfigList slots to controls: 0 is the password, 8 to 11 are the output and input
    ''' combos, 32 is the address, and two 10-slot spans starting at 12 and 22 are read as text. An
    ''' out-of-range index throws, is reported in a message box and skips the remaining assignments.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Assigning Checked raises CheckedChanged when the value changes, which enables
            ' TextBox1 and writes IFWriteContrPassword back.
            CheckBox1.Checked = IFWriteContrPassword
            TextBox1.Text = BigConfig_Module.ConfigList(0).IndataValue
            ComboBox14.SelectedIndex = BigConfig_Module.ConfigList(8).IndataValue
            ComboBox15.SelectedIndex = BigConfig_Module.ConfigList(9).IndataValue
            ComboBox26.SelectedIndex = BigConfig_Module.ConfigList(11).IndataValue
            ComboBox25.SelectedIndex = BigConfig_Module.ConfigList(10).IndataValue

            TextBox2.Text = stringFromConfig(BigConfig_Module, 12, 10, False)
            TextBox3.Text = stringFromConfig(BigConfig_Module, 22, 10, False)

            EditConfig_3.CValue = BigConfig_Module.ConfigList(32).IndataValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue with the same slot numbers. Val turns empty or non-numeric text into 0,
    ''' and a combo with no selection stores -1.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_Module.ConfigList(0).IndataValue = Val(TextBox1.Text)
        BigConfig_Module.ConfigList(8).IndataValue = ComboBox14.SelectedIndex
        BigConfig_Module.ConfigList(9).IndataValue = ComboBox15.SelectedIndex
        BigConfig_Module.ConfigList(11).IndataValue = ComboBox26.SelectedIndex
        BigConfig_Module.ConfigList(10).IndataValue = ComboBox25.SelectedIndex

        ' Text is trimmed first, so leading and trailing spaces are not stored in the 10-slot
        ' spans.
        string2Config(TextBox2.Text.Trim, BigConfig_Module, 12, 10)
        string2Config(TextBox3.Text.Trim, BigConfig_Module, 22, 10)

        BigConfig_Module.ConfigList(32).IndataValue = Val(EditConfig_3.CValue)

    End Sub

    ''' <summary>
    ''' Sets captions for Chinese or English; the TraditionalChinese branch is empty, so those
    ''' controls keep their designer text.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox7.Text = "模块设置"
            CheckBox1.Text = "密码设置"
            Label2.Text = "波特率"
            Label3.Text = "停止位"
            Label4.Text = "校验位"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            GroupBox2.Text = "级联RS485"
            Label7.Text = "波特率"
            Label6.Text = "停止位"
            Label5.Text = "校验位"
            Label13.Text = "波特率"
            Label12.Text = "停止位"
            Label11.Text = "校验位"
            Label10.Text = "BMS制造商"
            Label17.Text = "BMS规格"
            GroupBox5.Text = "输出口"
            GroupBox3.Text = "输入口"
            EditConfig_3.CName = "模块地址"
            Button4.Text = "设置"
            Label21.Text = "加热模式"
        ElseIf Language = _Language.TraditionalChinese Then
        Else
            GroupBox7.Text = "Module Set"
            CheckBox1.Text = "PassWord"
            Label2.Text = "Baud Rate"
            Label3.Text = "Stop Bit"
            Label4.Text = "Check Bit"
            Button1.Text = "SET"
            Button2.Text = "SET"
            Button3.Text = "SET"
            GroupBox2.Text = "Cascade RS485"
            Label7.Text = "Baud Rate"
            Label6.Text = "Stop Bit"
            Label5.Text = "Check Bit"
            Label13.Text = "Baud Rate"
            Label12.Text = "Stop Bit"
            Label11.Text = "Check Bit"
            Label10.Text = "BMS Manufacturer"
            Label17.Text = "BMS Specification"
            GroupBox5.Text = "Output"
            GroupBox3.Text = "Input"
            EditConfig_3.CName = "Module Address"
            Button4.Text = "Set"
            Label21.Text = "Heat Mode"

        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Discards any key that is neither a digit in charSet nor backspace by marking it handled.
        If ((charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack)) Or e.KeyChar = "%"c Or e.KeyChar = "'"c Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        ' Caps the value at 65534: typing 70000 sets the text to 65534, which raises TextChanged
        ' again but stops there because 65534 is not greater than the limit.
        If Val(TextBox1.Text) > 65534 Then
            TextBox1.Text = 65534
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The checkbox also enables the eye icon and sets the global IFWriteContrPassword flag;
        ' the icon's background matches the text box when active and the form when inactive.
        TextBox1.Enabled = CheckBox1.Checked

        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked = True Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If

    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen1 = True Then
            isOpen1 = False
            PictureBox1.Image = My.Resources.闭眼
            ' ChrW(42) is '*', which masks the password; setting PasswordChar to Nothing shows it
            ' in clear text.
            TextBox1.PasswordChar = Microsoft.VisualBasic.ChrW(42)
        Else
            isOpen1 = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Writes the ComboBox1 index to address Addr_Config_Module + 1; Button2 and Button3 use
    ''' offsets 2 and 3. A nonzero WriteJZData means a write is queued, so the click is ignored, and
    ''' nothing is sent when no item is selected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex < 0 Then
            Exit Sub
        End If

        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = ComboBox1.SelectedIndex
            ComCmd.WriteJZData = Addr_Config_Module + 0 + 1
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComboBox2.SelectedIndex < 0 Then
            Exit Sub
        End If

        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = ComboBox2.SelectedIndex
            ComCmd.WriteJZData = Addr_Config_Module + 0 + 2
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComboBox3.SelectedIndex < 0 Then
            Exit Sub
        End If

        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = ComboBox3.SelectedIndex
            ComCmd.WriteJZData = Addr_Config_Module + 0 + 3
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Only stores the new address in Def_ModAddr and raises the WriteModAddr flag; the value is
    ''' not written into ConfigList(32) here.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Def_ModAddr = Val(EditConfig_3.CValue)
        WriteModAddr = True
    End Sub

    ''' <summary>
    ''' Both text fields accept letters, digits, space and the listed symbols; backspace is let
    ''' through separately because it is not in the set.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress, TextBox2.KeyPress
        e.Handled = Not ("01234567890ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz~!@#$%^&*()_+/-<>?:|\[]{}`,. ").Contains(e.KeyChar)
        If e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)
        WriteInverterDefult = True
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseEnter
        ' The help text depends on the heat-mode index (0 or 1) and shows nothing otherwise.
        ' English texts get a taller box, for example 200 rather than 100 for mode 2.
        If ComboBox20.SelectedIndex = 0 Then
            If Language = _Language.Chinese Then
                Set_Tip_Show(Mod_1_Str_CN, Mod_1_Str_CN, Mod_1_Str_EN, 300, 80)
            Else
                Set_Tip_Show(Mod_1_Str_CN, Mod_1_Str_CN, Mod_1_Str_EN, 300, 100)
            End If
        ElseIf ComboBox20.SelectedIndex = 1 Then
            If Language = _Language.Chinese Then
                Set_Tip_Show(Mod_2_Str_CN, Mod_2_Str_CN, Mod_2_Str_EN, 300, 100)
            Else
                Set_Tip_Show(Mod_2_Str_CN, Mod_2_Str_CN, Mod_2_Str_EN, 300, 200)
            End If
        End If
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        Set_Tip_Hide()
    End Sub

    ''' <summary>
    ''' Sizes the tip to pw by ph plus its two panel heights and picks the text for the current
    ''' language. It places the tip left of the cursor, then above it if the cursor is in the lower
    ''' half, or below it otherwise, centring it when it does not fit. With a working height of
    ''' 1000, a cursor at Y 700 and a tip 300 high, the tip's Top is 400.
    ''' </summary>
    Public Sub Set_Tip_Show(str_CN As String, str_TW As String, str_EN As String, Optional pw As Integer = 700, Optional ph As Integer = 350)
        frm_Tip.Width = pw
        frm_Tip.Height = ph + frm_Tip.Panel2.Height + frm_Tip.Panel3.Height

        If Language = _Language.Chinese Then
            frm_Tip.Label1.Text = str_CN
        ElseIf Language = _Language.TraditionalChinese Then
            frm_Tip.Label1.Text = str_TW
        Else
            frm_Tip.Label1.Text = str_EN
        End If

        frm_Tip.Left = MousePosition.X - frm_Tip.Width

        If MousePosition.Y > SystemInformation.WorkingArea.Height / 2 Then
            If frm_Tip.Height > MousePosition.Y Then
                frm_Tip.Top = (SystemInformation.WorkingArea.Height - frm_Tip.Height) / 2
            Else
                frm_Tip.Top = MousePosition.Y - frm_Tip.Height
            End If
        Else
            ' For a cursor at Y 200 and a tip 900 high, 900 exceeds the 800 below the cursor, so
            ' Top becomes (1000 - 900) / 2 = 50.
            If frm_Tip.Height > SystemInformation.WorkingArea.Height - MousePosition.Y Then
                frm_Tip.Top = (SystemInformation.WorkingArea.Height - frm_Tip.Height) / 2
            Else
                frm_Tip.Top = MousePosition.Y
            End If
        End If

        frm_Tip.Show()
    End Sub

    ''' <summary>
    ''' Hides the tip without disposing it, so Set_Tip_Show can reuse the same frm_Tip instance.
    ''' </summary>
    Public Sub Set_Tip_Hide()
        frm_Tip.Hide()
    End Sub
End Class
