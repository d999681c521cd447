Partial Public Class HPE100_8

    ''' <summary>
    ''' 默认值：三块配置恢复为默认值，打开的页面重新显示
    ''' </summary>
    Public Overrides Sub InitValue()
        BigConfig_Module.InitValue()
        BigConfig_Battery.InitValue()
        BigConfig_Protect.InitValue()
        ' While this flag is True, the False-then-True Enabled toggle makes a handler such as
        ' Frm_Other's reload the restored values instead of writing back.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
    End Sub

End Class
