''' <summary>
''' 页面（待完成）
''' </summary>
Public Class Frm_Event2
    Inherits System.Windows.Forms.Form

End Class
