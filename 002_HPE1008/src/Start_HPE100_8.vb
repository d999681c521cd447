''' <summary>
''' 程序入口：创建 HPE100_8 型号并打开主窗口
''' </summary>
Module Start_HPE100_8

    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' Run shows the shell for a new HPE100_8 model and returns when that form closes.
        Application.Run(New Frm_Shell(New HPE100_8("HPE100")))
    End Sub

End Module
