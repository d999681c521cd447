Imports HPE100.Common

''' <summary>
''' 密码输入框：模块密码不是软件密码时由 ReadModulePassword 打开，只有输入模块密码（ContrPassword）才返回 OK
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = _Language.Chinese Then
            Me.Text = "密码"
            Label1.Text = "请输入密码"
            OK_Button.Text = "确定"
            Cancel_Button.Text = "取消"
        Else
            Me.Text = "Password"
            Label1.Text = "Password"
            OK_Button.Text = "OK"
            Cancel_Button.Text = "Cancel"
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Empty input is rejected; otherwise Val reads the leading number, so 123abc counts as 123
        ' before being compared with ContrPassword.
        If TextBox1.Text <> "" AndAlso Val(TextBox1.Text) = ContrPassword Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' A wrong entry keeps the dialog open and selects the text for retyping, and
            ' DialogResult stays unset, so only a matching password returns OK.
            MsgBox(If(Language = _Language.Chinese, "密码错误!", "Password error!"), MsgBoxStyle.Exclamation, Me.Text)
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub

End Class
