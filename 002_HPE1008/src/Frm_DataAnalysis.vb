''' <summary>
''' 页面（待完成）
''' </summary>
Public Class Frm_DataAnalysis
    Inherits System.Windows.Forms.Form

    Public Sub ClearLog_Handler()
    End Sub

End Class
