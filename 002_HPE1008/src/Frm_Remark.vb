''' <summary>
''' 提示框：鼠标停在说明图标上时显示
''' </summary>
Public Class Frm_Remark

End Class
