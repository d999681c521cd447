' Localizes a battery-protection settings form and keeps its dependent controls in step with user
' input. Linguister sets the caption of each group box, check box and label from Common.Language,
' choosing the Chinese or the English text. Each alarm-enable check box switches Enabled on one
' panel, so that alarm's settings can be edited only while the alarm is on. Several NumericUpDown
' handlers echo their value as a current in amperes in a nearby label. All of these handlers react
' only to change events, so the controls' starting states must be set by other means.
Partial Public Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses captions by comparing Common.Language with Common._Language values: CHN selects the
    ''' Chinese block, and any value other than CHN or RU falls through to the English block.
    ''' Captions are assigned control by control, by designer name, so a control that is added or
    ''' renamed must be updated in both language blocks to stay translated.
    ''' </summary>
    Private Sub Linguister()
        ' The language test runs every time the method runs. Calling it again after
        ' Common.Language changes to CHN, or to a value that selects English, relabels the form in
        ' place, because every caption in that block is overwritten.
        If Common.Language = Common._Language.CHN Then
            '中文
            GroupBox1.Text = "单体过压保护"
            ' Only CheckBox1's caption is set here. Its Checked state, and so Panel3's Enabled
            ' state, is left untouched by this method.
            CheckBox1.Text = "单体过压告警使能"
            Label1.Text = "告警阈值"
            Label2.Text = "保护阈值"
            Label3.Text = "返回电压"
            Label4.Text = "保护延时"
            Label5.Text = "返回SOC"
            Label6.Text = "返回电流"

            GroupBox3.Text = "总体过压保护"
            CheckBox2.Text = "总体过压告警使能"
            Label19.Text = "告警阈值"
            Label20.Text = "保护阈值"
            Label21.Text = "保护恢复"
            Label22.Text = "保护延时"
            Label23.Text = "返回SOC"
            Label24.Text = "返回电流"

            GroupBox5.Text = "单体欠压保护"
            CheckBox3.Text = "单体欠压告警使能"
            Label47.Text = "告警阈值"
            Label43.Text = "保护阈值"
            Label42.Text = "保护恢复"
            Label41.Text = "保护延时"


            ' This group's enable box is CheckBox14, which drives Panel31 through its own handler
            ' further down.
            GroupBox29.Text = "单体压差大保护"
            CheckBox14.Text = "单体压差大告警使能"
            Label177.Text = "压差大告警阈值"
            Label174.Text = "压差大保护阈值"
            Label173.Text = "压差大保护恢复"
            Label172.Text = "压差大保护延时"

            GroupBox7.Text = "总体欠压保护"
            CheckBox4.Text = "总体欠压告警使能"
            Label65.Text = "告警阈值"
            Label63.Text = "保护阈值"
            Label62.Text = "保护恢复"
            Label61.Text = "保护延时"

            GroupBox9.Text = "充电过流保护"
            CheckBox5.Text = "充电过流告警使能"
            Label60.Text = "告警阈值"
            Label39.Text = "保护阈值"
            Label38.Text = "保护延时"
            Label37.Text = "返回电流"

            GroupBox11.Text = "放电过流保护"
            CheckBox6.Text = "放电过流告警使能"
            Label89.Text = "告警阈值"
            ' The discharge overcurrent group holds one alarm threshold plus three threshold/delay
            ' pairs: Label87/86, Label85/84 and Label171/170. That is why it sets more labels than
            ' the other groups.
            Label87.Text = "保护阈值1"
            Label86.Text = "保护延时1"
            Label85.Text = "保护阈值2"
            Label84.Text = "保护延时2"
            Label171.Text = "保护阈值3"
            Label170.Text = "保护延时3"

            ' Label83 is set after the three pairs, but it belongs to the same discharge
            ' overcurrent group in both language blocks.
            Label83.Text = "返回电流"

            GroupBox13.Text = "MOS高温保护"
            CheckBox7.Text = "MOS高温告警使能"
            Label96.Text = "告警阈值"
            Label93.Text = "保护阈值"
            Label92.Text = "保护恢复"

            GroupBox15.Text = "环境低温保护"
            CheckBox8.Text = "环境低温告警使能"
            Label104.Text = "告警阈值"
            Label100.Text = "保护阈值"
            Label91.Text = "保护恢复"

            GroupBox17.Text = "环境高温保护"
            CheckBox9.Text = "环境高温告警使能"
            Label113.Text = "告警阈值"
            Label110.Text = "保护阈值"
            Label109.Text = "保护恢复"

            GroupBox19.Text = "充电高温保护"
            CheckBox10.Text = "充电高温告警使能"
            Label122.Text = "告警阈值"
            Label119.Text = "保护阈值"
            Label118.Text = "保护恢复"

            GroupBox21.Text = "充电低温保护"
            CheckBox11.Text = "充电低温告警使能"
            Label131.Text = "告警阈值"
            Label128.Text = "保护阈值"
            Label127.Text = "保护恢复"

            GroupBox23.Text = "放电高温保护"
            CheckBox12.Text = "放电高温告警使能"
            Label140.Text = "告警阈值"
            Label137.Text = "保护阈值"
            Label136.Text = "保护恢复"

            GroupBox25.Text = "放电低温保护"
            CheckBox13.Text = "放电低温告警使能"
            Label149.Text = "告警阈值"
            Label146.Text = "保护阈值"
            Label145.Text = "保护恢复"

            ' The short-circuit group has no enable check box in either block, so none of the
            ' CheckedChanged handlers here gate its settings.
            GroupBox27.Text = "短路保护"
            Label184.Text = "短路保护电流"
            Label154.Text = "短路保护延时"

            ' The low-power group also has no check box. In this block its group caption and its
            ' single label get the same string.
            GroupBox28.text = "低电量告警"
            Label155.text = "低电量告警"

        ElseIf Common.Language = Common._Language.RU Then

        Else
            '英文
            GroupBox1.Text = "Cell Overvoltage Protection"
            ' The English block sets exactly the same controls as the Chinese block, so switching
            ' between those two languages leaves no caption in the other language.
            CheckBox1.Text = "Overvoltage Alarm Was Enabled"
            Label1.Text = "Alarm Value"
            Label2.Text = "Protect Value"
            Label3.Text = "Return Volt"
            Label4.Text = "Protect Delay"
            Label5.Text = "Return SOC"
            Label6.Text = "Return Current"

            GroupBox3.Text = "Pack Overvoltage Protection"
            CheckBox2.Text = "Overvoltage Alarm Was Enabled"
            Label19.Text = "Alarm Value"
            Label20.Text = "Protect Value"
            Label21.Text = "Release"
            Label22.Text = "Protect Delay"
            Label23.Text = "Return SOC"
            Label24.Text = "Return Current"

            GroupBox5.Text = "Cell Undervoltage Protection"
            CheckBox3.Text = "Undervoltage Alarm Was Enabled"
            Label47.Text = "Alarm Value"
            Label43.Text = "Protect Value"
            Label42.Text = "Release"
            Label41.Text = "Protect Delay"

            GroupBox29.Text = "Single Pressure Differential Protection"
            CheckBox14.Text = "Large Pressure Difference Alarm Was Enabled"
            Label177.Text = "Alarm Threshold"
            Label174.Text = "Protection Threshold"
            Label173.Text = "Protection And Recovery"
            Label172.Text = "Protection Delay"


            GroupBox7.Text = "Pack Undervoltage Protection"
            CheckBox4.Text = "Undervoltage Alarm Was Enabled"
            Label65.Text = "Alarm Value"
            Label63.Text = "Protect Value"
            Label62.Text = "Release"
            Label61.Text = "Protect Delay"

            GroupBox9.Text = "CHG OverCurrent Protect"
            CheckBox5.Text = "CHG OverCurrent Alarm Enable"
            Label60.Text = "Alarm Value"
            Label39.Text = "Protect Value"
            Label38.Text = "Protect Delay"
            Label37.Text = "Return"

            GroupBox11.Text = "DSG OverCurrent Protect"
            CheckBox6.Text = "DSG OverCurrent Alarm Enable"
            Label89.Text = "Alarm Value"
            Label87.Text = "Protect Value 1"
            Label86.Text = "Protect Delay 1"
            Label85.Text = "Protect Value 2"
            Label84.Text = "Protect Delay 2"
            Label171.Text = "Protect Value 3"
            Label170.Text = "Protect Delay 3"

            Label83.Text = "Return"

            GroupBox13.Text = "MOS OverTemp Protect"
            CheckBox7.Text = "MOS OverTemp Alarm Enable"
            Label96.Text = "Alarm Value"
            Label93.Text = "Protect Value"
            Label92.Text = "Release"

            GroupBox15.Text = "ENV UnderTemp Protect"
            CheckBox8.Text = "ENV UnderTemp Alarm Enable"
            Label104.Text = "Alarm Value"
            Label100.Text = "Protect Value"
            Label91.Text = "Release"

            GroupBox17.Text = "ENV OverTemp Protect"
            CheckBox9.Text = "ENV OverTempAlarm Enable"
            Label113.Text = "Alarm Value"
            Label110.Text = "Protect Value"
            Label109.Text = "Release"

            GroupBox19.Text = "CHG OverTemp Protect"
            CheckBox10.Text = "CHG OverTemp Alarm Enable"
            Label122.Text = "Alarm Value"
            Label119.Text = "Protect Value"
            Label118.Text = "Release"

            GroupBox21.Text = "CHG UnderTemp Protect"
            CheckBox11.Text = "CHG UnderTemp Alarm Enable"
            Label131.Text = "Alarm Value"
            Label128.Text = "Protect Value"
            Label127.Text = "Release"

            GroupBox23.Text = "DSG OverTemp Protect"
            CheckBox12.Text = "DSG OverTemp Alarm Enable"
            Label140.Text = "Alarm Value"
            Label137.Text = "Protect"
            Label136.Text = "Release"

            GroupBox25.Text = "DSG UnderTemp Protect"
            CheckBox13.Text = "DSG UnderTemp Alarm Enable"
            Label149.Text = "Alarm Value"
            Label146.Text = "Protect"
            Label145.Text = "Release"

            GroupBox27.Text = "SCP Protect"
            Label184.Text = "SCP Protect Current"
            Label154.Text = "SCP Protect Delay"


            ' Unlike the Chinese block, the group caption and its label differ here: "Low Power"
            ' versus "Low Power Alarm".
            GroupBox28.Text = "Low Power"
            Label155.Text = "Low Power Alarm"
        End If
    End Sub
    ''' <summary>
    ''' Disabling the panel disables every control inside it, so the alarm's settings can't be
    ''' edited while the alarm is off. CheckedChanged fires only when Checked changes, so this does
    ''' not set the panel's starting state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox1, for Panel5.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox1, for Panel7.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel7.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox1, for Panel9.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel9.Enabled = CheckBox4.Checked
    End Sub
    ''' <summary>
    ''' CheckBox6 drives Panel13 and CheckBox5 drives Panel11. These Subs appear out of numeric
    ''' order, but each pairing follows the CheckBox n to Panel 2n+1 pattern.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel13.Enabled = CheckBox6.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel11.Enabled = CheckBox5.Checked
    End Sub
    ''' <summary>
    ''' Same rule as CheckBox1, for Panel15.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel15.Enabled = CheckBox7.Checked
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox1. CheckBox8 enables Panel17, following the CheckBox n to Panel 2n+1
    ''' pairing (2 × 8 + 1 = 17).
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel17.Enabled = CheckBox8.Checked
    End Sub

    ''' <summary>
    ''' Same rule. CheckBox9 enables Panel19 (2 × 9 + 1 = 19).
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Panel19.Enabled = CheckBox9.Checked
    End Sub

    ''' <summary>
    ''' Same rule. CheckBox10 enables Panel21 (2 × 10 + 1 = 21).
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel21.Enabled = CheckBox10.Checked
    End Sub

    ''' <summary>
    ''' Same rule. CheckBox11 enables Panel23 (2 × 11 + 1 = 23).
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Panel23.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' Same rule. CheckBox12 enables Panel25 (2 × 12 + 1 = 25).
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Panel25.Enabled = CheckBox12.Checked
    End Sub

    ''' <summary>
    ''' Same rule. CheckBox13 enables Panel27 (2 × 13 + 1 = 27).
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        Panel27.Enabled = CheckBox13.Checked
    End Sub

    ''' <summary>
    ''' Shows the setting as amperes in Label156: 150 × value / 100, with two decimals and an "A"
    ''' suffix. A value of 80 gives 150 × 80 / 100 = 120, shown as "120.00A"; 33.3 gives 49.95,
    ''' shown as "49.95A". Value is Decimal, so the product and quotient stay in decimal arithmetic.
    ''' ToString("F2") uses the current culture, so the decimal separator can be a comma. The label
    ''' updates only when Value changes.
    ''' </summary>
    Private Sub NumericUpDown30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown30.ValueChanged
        ' The multiplication runs before the division, left to right, on Decimal values. The "+"
        ' then joins two strings, so the "A" is appended to the formatted number and not added
        ' arithmetically.
        Label156.Text = (150 * NumericUpDown30.Value / 100).ToString("F2") + "A"
    End Sub

    ''' <summary>
    ''' Same conversion as NumericUpDown30, shown in Label157.
    ''' </summary>
    Private Sub NumericUpDown29_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown29.ValueChanged
        Label157.Text = (150 * NumericUpDown29.Value / 100).ToString("F2") + "A"
    End Sub

    ''' <summary>
    ''' Same conversion as NumericUpDown30, shown in Label158. For example, a value of 100 gives 150
    ''' × 100 / 100 = 150, shown as "150.00A".
    ''' </summary>
    Private Sub NumericUpDown27_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown27.ValueChanged
        Label158.Text = (150 * NumericUpDown27.Value / 100).ToString("F2") + "A"
    End Sub

    ''' <summary>
    ''' Same conversion, shown in Label159.
    ''' </summary>
    Private Sub NumericUpDown17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged
        Label159.Text = (150 * NumericUpDown17.Value / 100).ToString("F2") + "A"
    End Sub


    ''' <summary>
    ''' Same conversion, shown in Label161 rather than Label160.
    ''' </summary>
    Private Sub NumericUpDown13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown13.ValueChanged
        Label161.Text = (150 * NumericUpDown13.Value / 100).ToString("F2") + "A"
    End Sub



    ''' <summary>
    ''' CheckBox14 enables Panel31, not the Panel29 that the 2n+1 pairing would give (2 × 14 + 1 =
    ''' 29). Its group box is GroupBox29, the cell voltage-difference group, so a change to this
    ''' pairing must follow the control names rather than the pattern.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        Panel31.Enabled = CheckBox14.Checked
    End Sub

    ''' <summary>
    ''' Same conversion as NumericUpDown30, shown in Label164.
    ''' </summary>
    Private Sub NumericUpDown53_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown53.ValueChanged
        ' Like the other amperes labels, Label164 stays as the designer left it until
        ' NumericUpDown53's value first changes.
        Label164.Text = (150 * NumericUpDown53.Value / 100).ToString("F2") + "A"
    End Sub

End Class
