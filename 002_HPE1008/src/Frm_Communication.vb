Imports HPE100.Common
''' <summary>
''' 通讯设置：BigConfig_Module 的 1-3（RS485 波特率、停止位、校验位）和 4-6（级联RS485），写入配置时随模块配置写出
''' </summary>
Public Class Frm_Communication

    Private Sub Frm_Communication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Bit_C is passed for all three language lists, so the baud list is the same in every
        ' language. ReadValue and WriteValue work by position, so the item order defines the
        ' stored values.
        AddComboItem(ComboBox1, Bit_C, Bit_C, Bit_C)
        AddComboItem(ComboBox4, Bit_C, Bit_C, Bit_C)
        AddComboItem(ComboBox2, StopBit_C, StopBit_C, StopBit_C)
        AddComboItem(ComboBox5, StopBit_C, StopBit_C, StopBit_C)
        ' Parity takes a separate list per language. All three lists must keep the same item
        ' order, because the stored value is the index and has to mean the same setting in each
        ' language.
        AddComboItem(ComboBox3, Partial_C, Partial_TW, Partial_E)
        AddComboItem(ComboBox6, Partial_C, Partial_TW, Partial_E)
        ' The lists are filled before ReadValue runs. Setting SelectedIndex on an empty ComboBox
        ' throws for any index other than -1.
        ReadValue()
    End Sub

    Private Sub Frm_Communication_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' Re-enabling either reloads from BigConfig_Module or writes into it, depending on
    ''' ReadValueFlag. Disabling does nothing.
    ''' </summary>
    Private Sub Frm_Communication_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub ReadValue()
        ' Each stored value becomes an item position directly. A value past the last item throws,
        ' and the combos after it keep their earlier selection.
        Try
            ComboBox1.SelectedIndex = BigConfig_Module.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Module.ConfigList(2).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Module.ConfigList(3).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Module.ConfigList(4).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Module.ConfigList(5).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Module.ConfigList(6).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' This stores the position, not the text. If nothing is selected, SelectedIndex is -1 and
        ' that value is assigned as it stands.
        BigConfig_Module.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Module.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Module.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Module.ConfigList(4).IndataValue = ComboBox4.SelectedIndex
        BigConfig_Module.ConfigList(5).IndataValue = ComboBox5.SelectedIndex
        BigConfig_Module.ConfigList(6).IndataValue = ComboBox6.SelectedIndex
    End Sub

    Private Sub Linguister()
        ' Every language other than Chinese gets the English captions.
        If Language = _Language.Chinese Then
            GroupBox2.Text = "级联RS485"
            Label1.Text = "波特率" : Label4.Text = "波特率"
            Label2.Text = "停止位" : Label5.Text = "停止位"
            Label3.Text = "校验位" : Label6.Text = "校验位"
        Else
            GroupBox2.Text = "Cascade RS485"
            Label1.Text = "Baud Rate" : Label4.Text = "Baud Rate"
            Label2.Text = "Stop Bit" : Label5.Text = "Stop Bit"
            Label3.Text = "Parity" : Label6.Text = "Parity"
        End If
    End Sub
End Class
