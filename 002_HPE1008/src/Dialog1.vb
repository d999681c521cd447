Imports HPE100.Common

''' <summary>
''' 比较结果：PC 与模块不同的配置项（Common.AddrValue、PCValue、CtrlValue）
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only a Language value of 0 gets Chinese captions; every other value gets English.
        If Language = _Language.Chinese Then
            Me.Text = "比较结果"
            ColumnName.Text = "配置名称"
            ColumnPC.Text = "PC值"
            ColumnModule.Text = "模块值"
        Else
            Me.Text = "Compare"
            ColumnName.Text = "Name"
            ColumnPC.Text = "PC Value"
            ColumnModule.Text = "Module Value"
        End If
        ListView1.Items.Clear()
        ' Row i takes entry i of each list, so PCValue and CtrlValue need at least as many entries
        ' as AddrValue. Their UInt16 values are converted to strings for the columns.
        For i As Integer = 0 To Common.AddrValue.Count - 1
            ListView1.Items.Add(New ListViewItem(New String() {Common.AddrValue(i), Common.PCValue(i), Common.CtrlValue(i)}))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
