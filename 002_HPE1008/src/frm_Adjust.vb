Imports HPE100.Common
''' <summary>
''' 校准数据：页面打开时循环读取 CompanyJZAddr 起的 20 个校准值到 JZSJData（ComCmd.ReadJZData），
''' 设置按钮把一个值经 ComCmd.WriteJZData 写到 CompanyJZAddr + 序号（同模块页的设置按钮）。
''' </summary>
Public Class frm_Adjust
    ''' <summary>
    ''' 表格每行对应的 CompanyJZ 序号（保留项不显示）
    ''' </summary>
    Dim Items As New List(Of Integer)

    Private Sub frm_Adjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        For i As Integer = 0 To CompanyJZ.总数 - 1
            Dim name As String = [Enum].GetName(GetType(CompanyJZ), i)
            If Not name.StartsWith("保留") Then
                Items.Add(i)
                DataGridView1.Rows.Add(name, "")
                ComboBox1.Items.Add(name)
            End If
        Next
        ComCmd.ReadJZData = True
        ShowValue()
        ComboBox1.SelectedIndex = 0
        Timer1.Start()
    End Sub

    Private Sub frm_Adjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Stop()
        ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowValue()
    End Sub

    '校准值按有符号数显示（零点修正可为负）
    Private Sub ShowValue()
        For k As Integer = 0 To Items.Count - 1
            DataGridView1.Rows(k).Cells(1).Value = Cint16(JZSJData(Items(k)))
        Next
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        NumericUpDown1.Value = Cint16(JZSJData(Items(ComboBox1.SelectedIndex)))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        '上一次写入未完成时不接受
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = Cuint16(CShort(NumericUpDown1.Value))
            ComCmd.WriteJZData = CompanyJZAddr + Items(ComboBox1.SelectedIndex)
        End If
    End Sub

    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox1.Text = "校准数据"
            Column1.HeaderText = "校准项"
            Column2.HeaderText = "当前值"
            Label1.Text = "校准项"
            Label2.Text = "设置值"
            Button1.Text = "设置"
        Else
            GroupBox1.Text = "Calibration Data"
            Column1.HeaderText = "Item"
            Column2.HeaderText = "Value"
            Label1.Text = "Item"
            Label2.Text = "Set Value"
            Button1.Text = "Set"
        End If
    End Sub
End Class
