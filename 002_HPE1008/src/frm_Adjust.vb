''' <summary>
''' 页面（待完成）
''' </summary>
Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

End Class
