''' <summary>
''' Moves eleven battery settings between the form's edit controls and BigConfig_Battery.ConfigList.
''' On load it sets the labels for the current language, then fills the controls from the list. When
''' the form is re-enabled, ReadValueFlag chooses whether to refresh the controls from the list or
''' push their edits back into it. Closing the form always writes back. Both directions use the same
''' control-to-index mapping, with the two signed temperature entries converted on the way in and
''' out.
''' </summary>
Public Class Frm_Battery
    Private unit As String
    ''' <summary>
    ''' Only the change to enabled does anything; disabling the form leaves both the controls and
    ''' the list as they are.
    ''' </summary>
    Private Sub Frm_Battery_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' WriteValue has no Try, so a conversion error here surfaces during closing rather than as a
    ''' message box.
    ''' </summary>
    Private Sub Frm_Battery_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_Battery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Control numbers do not follow list order: 1, 2, 5 to 10 and 13 take indexes 0 to 8,
            ' and 3 and 4 take 9 and 10. Any remap must change WriteValue identically.
            EditConfig_1.CValue = BigConfig_Battery.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Battery.ConfigList(1).IndataValue
            EditConfig_5.CValue = BigConfig_Battery.ConfigList(2).IndataValue
            EditConfig_6.CValue = BigConfig_Battery.ConfigList(3).IndataValue
            EditConfig_7.CValue = BigConfig_Battery.ConfigList(4).IndataValue
            EditConfig_8.CValue = BigConfig_Battery.ConfigList(5).IndataValue
            EditConfig_9.CValue = BigConfig_Battery.ConfigList(6).IndataValue
            EditConfig_10.CValue = BigConfig_Battery.ConfigList(7).IndataValue
            EditConfig_13.CValue = BigConfig_Battery.ConfigList(8).IndataValue

            ' Temperatures are kept ×10 and may be negative (-20.0 ℃ is -200), so the stored word
            ' goes through Common_HPE100_8.Cint16 here and Common_HPE100_8.Cuint16 on write; keep the two
            ' matched.
            EditConfig_3.CValue = Common_HPE100_8.Cint16(BigConfig_Battery.ConfigList(9).IndataValue)
            EditConfig_4.CValue = Common_HPE100_8.Cint16(BigConfig_Battery.ConfigList(10).IndataValue)

        Catch ex As Exception
            ' A failure, such as a list with fewer than eleven entries, stops at that row and
            ' leaves the later controls with their old values.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Battery.ConfigList(0).IndataValue = EditConfig_1.CValue
        BigConfig_Battery.ConfigList(1).IndataValue = EditConfig_2.CValue
        BigConfig_Battery.ConfigList(2).IndataValue = EditConfig_5.CValue
        BigConfig_Battery.ConfigList(3).IndataValue = EditConfig_6.CValue
        BigConfig_Battery.ConfigList(4).IndataValue = EditConfig_7.CValue
        BigConfig_Battery.ConfigList(5).IndataValue = EditConfig_8.CValue
        BigConfig_Battery.ConfigList(6).IndataValue = EditConfig_9.CValue
        BigConfig_Battery.ConfigList(7).IndataValue = EditConfig_10.CValue
        BigConfig_Battery.ConfigList(8).IndataValue = EditConfig_13.CValue

        ' CShort rounds half to even and throws OverflowException outside -32768..32767; for
        ' example, -200.5 becomes -200 before Cuint16.
        BigConfig_Battery.ConfigList(9).IndataValue = Common_HPE100_8.Cuint16(CShort(EditConfig_3.CValue))
        BigConfig_Battery.ConfigList(10).IndataValue = Common_HPE100_8.Cuint16(CShort(EditConfig_4.CValue))

    End Sub
    Private Sub Linguister()
        ' The Other branch sets nothing, so the designer's texts stay.
        If Common.Language = Common._Language.Chinese Then
            GroupBox1.Text = "电池模块"

            EditConfig_1.CName = "系统标称容量"
            EditConfig_2.CName = "系统总容量"
            EditConfig_5.CName = "均衡开启电压"
            EditConfig_6.CName = "均衡开启压差"
            EditConfig_7.CName = "单体休眠电压"
            EditConfig_8.CName = "单体休眠延时"
            EditConfig_9.CName = "预满充SOC"
            EditConfig_10.CName = "充满截至电流"
            unit = "串"
            EditConfig_13.CName = "自放电SOC"

            EditConfig_3.CName = "自动加热开启温度"
            EditConfig_4.CName = "手动加热开启温度"
        ElseIf Common.Language = Common._Language.Other Then

        Else
            ' Any language that is neither Chinese nor Other falls through to these English
            ' labels.
            GroupBox1.Text = "Battery"
            EditConfig_1.CName = "Nominal Capacity"
            EditConfig_2.CName = "Total Capacity"
            EditConfig_5.CName = "Balanced Open"
            EditConfig_6.CName = "Balanced Open Volt Diff"
            EditConfig_7.CName = "Cell Sleep Volt"
            EditConfig_8.CName = "Cell Sleep Dealy"
            EditConfig_9.CName = "Pre Fully Charged SOC"
            EditConfig_10.CName = "Full Cut-off Current"
            unit = " Bunch"
            EditConfig_13.CName = "Self-discharge SOC"

            EditConfig_3.CName = "SelfHeartOnTem"
            EditConfig_4.CName = "HandHeartOnTem"
        End If
    End Sub

End Class
