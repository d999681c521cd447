Imports System.IO.Ports

''' <summary>
''' 主窗口：左侧型号树，右侧 MDI 页面，状态栏显示通讯状态和进度
''' </summary>
Public Class Frm_Shell

    ''' <summary>
    ''' Busy makes Timer1_Tick skip any tick that arrives while Main_Cycle is still running, so
    ''' cycles never overlap.
    ''' </summary>
    Private Busy As Boolean
    ''' <summary>
    ''' ShowState finds _BaudRate's index in this list. A rate that is not listed selects index 0.
    ''' </summary>
    Private ReadOnly Bauds() As String = {"2400", "4800", "9600", "19200", "38400", "57600", "115200"}

    Public Sub New(ByVal contr As Common)
        InitializeComponent()
        CurrentContr = contr
    End Sub

    Private Sub Frm_Shell_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadInitValue()
        Common.USBDevice = My.Settings.USBDevice
        Common.frmMain = Me
        Common.Frm_MDI = Me
        Common.TopLable = LabelTop
        Common.ProgressBar = ProgressBar1
        ProgressBar1.Visible = False
        ' This subscribes to a Shared event, so the handler stays attached for the life of the
        ' form.
        AddHandler Common.Ev_SetBarValue, AddressOf SetBarValue
        ' Child forms are added to the MdiClient, so its ControlAdded event is where MdiChildAdded
        ' can catch each new child.
        For Each c As Control In Me.Controls
            If TypeOf c Is MdiClient Then AddHandler c.ControlAdded, AddressOf MdiChildAdded
        Next
        Me.Text = Common.ModName & "  V" & Application.ProductVersion

        ' Ports are listed only once, at load. "USB" is added as an extra choice after the serial
        ' ports.
        ComboPort.Items.AddRange(SerialPort.GetPortNames())
        ComboPort.Items.Add("USB")
        ComboPort.Text = Common.PortName
        ComboBaud.Items.AddRange(Bauds)
        ' Linguister must come before ShowState, because ShowState sets SelectedIndex on ComboStop
        ' and ComboParity, and Linguister is what fills them.
        Linguister()
        CurrentContr.LoadTree(TreeView1)
        ShowState()
    End Sub

    Private Sub Linguister()
        ' Items.Clear resets the selection, so both indexes are saved here and restored once the
        ' lists are refilled.
        Dim stopSel As Integer = ComboStop.SelectedIndex
        Dim paritySel As Integer = ComboParity.SelectedIndex
        ComboStop.Items.Clear()
        ComboParity.Items.Clear()
        ' Only a value of 0 gets Chinese text; every other language, en_US included, gets the
        ' English texts.
        If Common.Language = Common._Language.Chinese Then
            MenuFile.Text = "文件"
            MenuOpen.Text = "打开..."
            MenuSave.Text = "保存..."
            MenuExport.Text = "导出..."
            MenuDefault.Text = "默认值"
            MenuExit.Text = "退出"
            MenuCom.Text = "通讯"
            MenuConnect.Text = "连接"
            MenuDisconnect.Text = "断开"
            MenuRead.Text = "读取配置"
            MenuWrite.Text = "写入配置"
            MenuCompare.Text = "比较配置"
            MenuCancel.Text = "取消"
            MenuUpgrade.Text = "程序升级..."
            MenuLanguage.Text = "语言"
            LabelPort.Text = "端口"
            LabelBaud.Text = "波特率"
            LabelStop.Text = "停止位"
            LabelParity.Text = "校验位"
            ' Item order must match the indexes that Connect_Click and ShowState use: stop bits 0
            ' = one and 1 = two, parity 0 = None, 1 = Odd and 2 = Even, as in the Parity enum.
            ComboStop.Items.AddRange(New String() {"1个停止位", "2个停止位"})
            ComboParity.Items.AddRange(New String() {"无校验", "奇校验", "偶校验"})
        Else
            MenuFile.Text = "File"
            MenuOpen.Text = "Open..."
            MenuSave.Text = "Save..."
            MenuExport.Text = "Export..."
            MenuDefault.Text = "Default Values"
            MenuExit.Text = "Exit"
            MenuCom.Text = "Communication"
            MenuConnect.Text = "Connect"
            MenuDisconnect.Text = "Disconnect"
            MenuRead.Text = "Read Config"
            MenuWrite.Text = "Write Config"
            MenuCompare.Text = "Compare Config"
            MenuCancel.Text = "Cancel"
            MenuUpgrade.Text = "Upgrade..."
            MenuLanguage.Text = "Language"
            LabelPort.Text = "Port"
            LabelBaud.Text = "Baud Rate"
            LabelStop.Text = "Stop Bits"
            LabelParity.Text = "Parity"
            ComboStop.Items.AddRange(New String() {"1 StopBits", "2 StopBits"})
            ComboParity.Items.AddRange(New String() {"None Parity", "Odd Parity", "Even Parity"})
        End If
        MenuChinese.Text = "中文"
        MenuEnglish.Text = "English"
        ComboStop.SelectedIndex = stopSel
        ComboParity.SelectedIndex = paritySel
        ' The buttons copy the menu captions, so they follow the language without their own text
        ' lists.
        ButtonConnect.Text = MenuConnect.Text
        ButtonDisconnect.Text = MenuDisconnect.Text
        ButtonRead.Text = MenuRead.Text
        ButtonWrite.Text = MenuWrite.Text
        ButtonCompare.Text = MenuCompare.Text
        ButtonCancel.Text = MenuCancel.Text
    End Sub

    Private Sub SetLanguage(ByVal lang As Common._Language)
        Common.Language = lang
        ' The choice is saved at once, not only at FormClosing.
        My.Settings.Language = lang
        My.Settings.Save()
        If Common.fr IsNot Nothing Then Common.fr.Close()
        Common.fr = Nothing
        Linguister()
        CurrentContr.LoadTree(TreeView1)
        ShowState()
    End Sub

    Private Sub MenuChinese_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuChinese.Click
        SetLanguage(Common._Language.Chinese)
    End Sub

    Private Sub MenuEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEnglish.Click
        SetLanguage(Common._Language.English)
    End Sub

    ''' <summary>
    ''' Mono 下最大化的 MDI 子窗体同时 AutoSize 时布局会反复重算而卡住，这里关闭子窗体的 AutoSize（滚动条仍有效）
    ''' </summary>
    Private Sub MdiChildAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
        e.Control.AutoSize = False
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        CurrentContr.TreeViewEvents(e)
    End Sub

#Region "通讯"
    Private Sub Connect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuConnect.Click, ButtonConnect.Click
        If Common.ComCmd.isOpen Then Exit Sub
        Common.PortName = ComboPort.Text.Trim
        ' Val returns 0 for text that is not a number.
        Common._BaudRate = Val(ComboBaud.Text)
        ' Index 1 gives two stop bits, and every other index, -1 included, gives one.
        Common._StopBits = IIf(ComboStop.SelectedIndex = 1, StopBits.Two, StopBits.One)
        ' With no parity selected, SelectedIndex -1 is raised to 0, which is Parity.None.
        Common._Parity = Math.Max(ComboParity.SelectedIndex, 0)
        If Not Common.COM.IsOpen Then
            Common.COM.BaudRate = Common._BaudRate
            Common.COM.Parity = Common._Parity
            Common.COM.StopBits = Common._StopBits
        End If
        If Not OpenCom() Then
            ShowState()
            Exit Sub
        End If
        ' The module info read is done only over serial. The USB path goes straight to the
        ' connected state.
        If Not Common.USB_Com Then
            If Not Common.ReadMoudleInfo() Then
                Common.COM.Close()
                ' Com_Err is set only when TestConnect is True. Otherwise the status bar shows
                ' nothing and no message appears.
                Common.Com_Err = Common.TestConnect
                ShowState()
                If Common.TestConnect Then MsgBox(Info(ParaSet.info_Text.通讯失败), MsgBoxStyle.Exclamation, Common.ModName)
                Exit Sub
            End If
        End If
        ' isOpen is set before Timer1 starts, so the first tick already sees the link as open.
        Common.ComCmd.isOpen = True
        Common.CommOk = False
        Common.ComData_Err = False
        Timer1.Start()
        ShowState()
    End Sub

    Private Sub Disconnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDisconnect.Click, ButtonDisconnect.Click
        ' The timer stops first, so no cycle can run against the port while it is being closed.
        Timer1.Stop()
        Common.ComCmd.isOpen = False
        Common.Com_Err = False
        If Common.COM.IsOpen Then Common.COM.Close()
        Common.Raise_Ev_LinkClosed()
        ProgressBar1.Visible = False
        ShowState()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Busy Then Exit Sub
        Busy = True
        Try
            CurrentContr.Main_Cycle()
        Catch ex As Exception
            ' The exception is logged and the timer keeps running, so one failed cycle does not
            ' stop polling.
            Common.debugPrint(ex.ToString, True)
        Finally
            Busy = False
        End Try
    End Sub

    ''' <summary>
    ''' 状态栏：通讯状态、报警类型和模块信息
    ''' </summary>
    Public Sub ShowState()
        Dim s As String = ""
        If Common.ComCmd.isOpen Then
            If Common.ComData_Err Then
                s = Info(ParaSet.info_Text.未连接)
            Else
                s = Info(ParaSet.info_Text.已连接)
                Select Case Common.AlarmType
                    Case Common._AlarmType.Common
                        s &= "  " & Info(ParaSet.info_Text.错误)
                    Case Common._AlarmType.Warning
                        s &= "  " & Info(ParaSet.info_Text.警告报警)
                    Case Common._AlarmType.Shutdown
                        s &= "  " & Info(ParaSet.info_Text.保护报警)
                End Select
            End If
            ' ShowState clears Com_Refresh each time it draws the connected state.
            Common.Com_Refresh = False
            LabelModule.Text = Common.PortName & "  " & Common.ContrMonitorName & "  " & Common.ContrMonitorSofVersion
        ElseIf Common.Com_Err Then
            s = Info(ParaSet.info_Text.未连接)
            LabelModule.Text = Common.PortName
        Else
            LabelModule.Text = ""
        End If
        LabelState.Text = s
        '通讯参数可能在页面上改过
        ComboBaud.SelectedIndex = Math.Max(Array.IndexOf(Bauds, CStr(Common._BaudRate)), 0)
        ComboStop.SelectedIndex = IIf(Common._StopBits = StopBits.Two, 1, 0)
        ' Mod 3 keeps the index in the three-item list. Mark (3) shows as None and Space (4) shows
        ' as Odd.
        ComboParity.SelectedIndex = Common._Parity Mod 3
    End Sub

    Private Sub SetBarValue(ByVal value As Integer)
        ProgressBar1.Visible = True
        ' Values are clamped to 0..100: 150 shows as 100 and -5 shows as 0.
        ProgressBar1.Value = Math.Min(Math.Max(value, 0), 100)
    End Sub

    ''' <summary>
    ''' 置位主循环的命令标志之前：未连接时提示
    ''' </summary>
    Private Function StartCommand() As Boolean
        If Not Common.ComCmd.isOpen Then
            MsgBox(Info(ParaSet.info_Text.未连接), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            Return False
        End If
        ' The flag is cleared so an earlier Cancel does not stop the new command.
        Common.CancelFlag = False
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Return True
    End Function

    Private Sub Read_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuRead.Click, ButtonRead.Click
        ' The handler only sets the flag and returns; the read itself runs on a later Main_Cycle
        ' tick.
        If StartCommand() Then Common.ComCmd.RConfig = True
    End Sub

    Private Sub Write_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuWrite.Click, ButtonWrite.Click
        If StartCommand() Then Common.ComCmd.WConfig = True
    End Sub

    Private Sub Compare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCompare.Click, ButtonCompare.Click
        If StartCommand() Then Common.ComCmd.CompareConfig = True
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuCancel.Click, ButtonCancel.Click
        Common.CancelFlag = True
    End Sub

    Private Sub MenuUpgrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuUpgrade.Click
        If Not Common.ComCmd.isOpen Then
            MsgBox(Info(ParaSet.info_Text.未连接), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        Using dlg As New OpenFileDialog
            dlg.Filter = "bin|*.bin|*.*|*.*"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' This path is also saved to the settings when the form closes.
            Common.StartUpdate = dlg.FileName
        End Using
        ProgressBar1.Value = 0
        ' The flag is set only after a file has been chosen, so a cancelled dialog starts nothing.
        Common.ComCmd.ReadyUpDate = True
    End Sub
#End Region

#Region "文件"
    Private Sub MenuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuOpen.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "hgm|*.hgm"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim name As String = Common.LoadConfigsName(dlg.FileName)
            ' A Nothing name from LoadConfigsName ends the load silently, with no message.
            If name Is Nothing Then Exit Sub
            ' The file's stored name must start with ModName. OrElse means LoadFile runs only when
            ' that prefix matches.
            If Not name.StartsWith(Common.ModName) OrElse Not CurrentContr.LoadFile(dlg.FileName) Then
                MsgBox(Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            End If
        End Using
    End Sub

    Private Sub MenuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "hgm|*.hgm"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ShowSaved(CurrentContr.SaveFile(dlg.FileName))
        End Using
    End Sub

    Private Sub MenuExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExport.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "csv|*.csv"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ShowSaved(CurrentContr.ExportFile(dlg.FileName))
        End Using
    End Sub

    ''' <summary>
    ''' False shows the file-type error even when the failure came from a save or an export.
    ''' </summary>
    Private Sub ShowSaved(ByVal ok As Boolean)
        If ok Then
            MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        Else
            MsgBox(Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
        End If
    End Sub

    Private Sub MenuDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDefault.Click
        CurrentContr.InitValue()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    Private Sub Frm_Shell_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The port name is taken from the combo text, but the line settings come from Common,
        ' which holds the values from the last connect or a page change.
        Timer1.Stop()
        My.Settings.Language = Common.Language
        My.Settings.PortName = ComboPort.Text.Trim
        My.Settings.BaudRate = Common._BaudRate
        My.Settings.StopBits = Common._StopBits
        My.Settings.Parity = Common._Parity
        My.Settings.StartUpdate = Common.StartUpdate
        My.Settings.Save()
        If Common.COM.IsOpen Then Common.COM.Close()
    End Sub
#End Region

End Class
