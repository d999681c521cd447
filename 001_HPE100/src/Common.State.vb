Imports System.IO.Ports

''' <summary>
''' 共享通讯状态、命令标志及型号类的可重写方法（Common.vb 的另一半）
''' </summary>
Partial Public Class Common

    ''' <summary>
    ''' Several names share one value: Chinese, 中文, CHN, zh_CHN, CHINA and ZH_CN are all 0, and the
    ''' Taiwan group is all 2. A test such as Language = _Language.CHN is therefore true whenever
    ''' Language is Chinese. English is 1 but en_US is 5, so code that tests only for English does
    ''' not match en_US.
    ''' </summary>
    Public Enum _Language
        Chinese = 0
        中文 = 0
        CHN = 0
        zh_CHN = 0
        CHINA = 0
        ZH_CN = 0
        English = 1
        Taiwan = 2
        繁体 = 2
        TraditionalChinese = 2
        ChineseTW = 2
        ZH_TW = 2
        Other = 3
        _Other = 3
        RU = 4
        en_US = 5
        Turkey = 6
    End Enum

    Public Enum _ComType
        RS232 = 0
        USB = 1
    End Enum

    Public Enum _AlarmType
        ''' <summary>
        ''' DefaultValue is 0 and the next three members count on from it as 1, 2 and 3.
        ''' Frm_Shell.ShowState adds no alarm text for DefaultValue.
        ''' </summary>
        DefaultValue = 0
        Common
        Warning
        Shutdown
    End Enum

    ''' <summary>
    ''' 主循环的命令标志：窗口置位，循环执行后清除
    ''' </summary>
    Public Structure _ComCmd
        ''' <summary>
        ''' Frm_Shell.Connect_Click sets isOpen only after the port opens and any module info read
        ''' succeeds, and Disconnect_Click clears it. While it is False, StartCommand refuses to set
        ''' the other flags.
        ''' </summary>
        Public isOpen As Boolean
        Public WriteJZData As ULong
        Public ReadyUpDate As Boolean
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public RLCDDisPlay As Boolean
        Public RModeConfig As Boolean
        Public RemoteControl As Integer
        Public ReadEventLog As Boolean
        Public ClrEventLog As Boolean
        Public WriteLangString As Boolean
        Public ReadMonitorData As Boolean
        Public ReadJZData As Boolean
        Public ReadMoreEventLog_Big As Boolean
        Public ReadMoreEventLog_Small As Boolean
        Public ClrMoreEventLog As Boolean
        Public CompareConfig As Boolean
    End Structure

    ''' <summary>
    ''' ComCmd is a field that holds a Structure, so Common.ComCmd.RConfig = True changes the shared
    ''' value in place. Setting a member on a local copy would never reach Main_Cycle.
    ''' </summary>
    Public Shared ComCmd As _ComCmd
    Public Shared Language As _Language = _Language.Chinese
    Public Shared ModName As String = ""
    Public Shared ContrMonitorName As String = ""

    '主窗口打开时填写
    Public Shared frmMain As Form
    Public Shared Frm_MDI As Form
    ''' <summary>
    ''' SetLanguage closes this form and sets it to Nothing, so a page built with the old language's
    ''' captions does not stay open.
    ''' </summary>
    Public Shared fr As Form
    Public Shared TopLable As Label
    Public Shared ProgressBar As System.Windows.Forms.ProgressBar

    '通讯设置
    Public Shared COM As New SerialPort
    Public Shared PortName As String = ""
    Public Shared ComStyle As _ComType
    ''' <summary>
    ''' These defaults are mapped back onto the shell's combo boxes by ShowState.
    ''' </summary>
    Public Shared _BaudRate As Integer = 9600
    Public Shared _StopBits As StopBits = StopBits.One
    Public Shared _Parity As Parity = Parity.None
    ''' <summary>
    ''' 升级文件路径（设置 StartUpdate）
    ''' </summary>
    Public Shared StartUpdate As String = ""
    ''' <summary>
    ''' USB 连接时模块 HID 设备文件（设置 USBDevice）
    ''' </summary>
    Public Shared USBDevice As String = ""
    Public Shared ModAddr As Byte = 1
    Public Shared Def_ModAddr As Byte = 1
    ''' <summary>
    ''' Main_Cycle copies Def_ModAddr into ModAddr on the next timer tick and then clears this flag,
    ''' so the new address applies once.
    ''' </summary>
    Public Shared WriteModAddr As Boolean
    Public Shared WriteInverterDefult As Boolean

    '通讯状态
    Public Shared USB_Com As Boolean
    ''' <summary>
    ''' While connected, ShowState shows the "not connected" text when this is True, and skips the
    ''' alarm text.
    ''' </summary>
    Public Shared ComData_Err As Boolean
    ''' <summary>
    ''' This is set after a failed module info read, but only when TestConnect is True. Disconnect
    ''' clears it.
    ''' </summary>
    Public Shared Com_Err As Boolean
    Public Shared Com_Hold As Boolean
    Public Shared Com_Refresh As Boolean
    Public Shared CommOk As Boolean
    Public Shared IsBoot As Boolean
    Public Shared IsPolling As Boolean
    Public Shared TestConnect As Boolean
    Public Shared YzCode As Byte
    Public Shared CRCH As Byte
    Public Shared CRCL As Byte
    Public Shared AlarmType As _AlarmType
    Public Shared ReadOrNot As Boolean
    ''' <summary>
    ''' StartCommand clears this before each command, and the Cancel button sets it.
    ''' </summary>
    Public Shared CancelFlag As Boolean
    Public Shared HistotyTotalNum As Integer
    Public Shared ReadHistotyNum As Integer

    '配置比较结果（名称、PC值、模块值）
    Public Shared AddrValue As New List(Of String)
    Public Shared PCValue As New List(Of UInt16)
    Public Shared CtrlValue As New List(Of UInt16)

    '模块信息
    Public Shared notMatchVerFlag As Boolean
    Public Shared compatibleVersion As UInt16
    Public Shared CommContrSoftVersion As UInt16
    Public Shared ContrCompatibleUpperSoftVer(3) As Byte
    Public Shared ContrCustumFlag As UInt16
    Public Shared ContrMonitorSubType As UInt16
    Public Shared ContrMonitorSofVersion As String = ""
    Public Shared ContrMonitorSofVersionDate As String = ""
    Public Shared ContrMonitorHardVersion As String = ""
    Public Shared ContrMonitorHardVersionDate As String = ""
    Public Shared MonitorName As String = ""

    Public Shared Event Ev_SetBarValue(ByVal value As Integer)

    ''' <summary>
    ''' A Shared event can only be raised inside Common, so other code calls this. Frm_Shell's
    ''' handler clamps the value to 0..100.
    ''' </summary>
    Public Shared Sub Raise_Ev_SetBarValue(ByVal value As Integer)
        RaiseEvent Ev_SetBarValue(value)
    End Sub

    '断开连接时通知（USB 连接关闭设备文件）
    Public Shared Event Ev_LinkClosed()

    ''' <summary>
    ''' Friend limits the raise to this assembly. Frm_Shell.Disconnect_Click calls it after closing
    ''' the serial port.
    ''' </summary>
    Friend Shared Sub Raise_Ev_LinkClosed()
        RaiseEvent Ev_LinkClosed()
    End Sub

    '调试日志：写入公共数据目录下已存在的 Log.txt
    Public Shared Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        System.Diagnostics.Debug.Print(msg)
        Try
            ' The log is written only when Log.txt already exists in the all-users application
            ' data folder, because nothing here creates it. Any write error is swallowed, so
            ' logging never throws.
            Dim logFilePath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Log.txt"
            If System.IO.File.Exists(logFilePath) Then System.IO.File.AppendAllText(logFilePath, msg & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub debugConnectionPrint(ByVal msg As String, ByVal flag As Boolean)
        debugPrint(msg, flag)
    End Sub

    ''' <summary>
    ''' The base does nothing; a model class overrides it. Frm_Shell calls it on load and after each
    ''' language change.
    ''' </summary>
    Public Overridable Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
    End Sub

    ''' <summary>
    ''' Unless a model class overrides this, it returns False, and Frm_Shell.ShowSaved shows the
    ''' file-type error.
    ''' </summary>
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' If this returns False, MenuOpen_Click shows the file-type error.
    ''' </summary>
    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    Public Overridable Function ExportFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 默认值：型号类把配置恢复为默认值
    ''' </summary>
    Public Overridable Sub InitValue()
    End Sub

    ''' <summary>
    ''' 外壳的循环部分：应用新的模块地址，在状态栏显示通讯及报警状态
    ''' </summary>
    Public Overridable Sub Main_Cycle()
        ' This runs on every Timer1 tick. The address change is applied before the status bar is
        ' redrawn.
        If WriteModAddr Then
            ModAddr = Def_ModAddr
            WriteModAddr = False
        End If
        ' frmMain is declared as Form. If it is Nothing or is not a Frm_Shell, the status is not
        ' shown.
        If TypeOf frmMain Is Frm_Shell Then CType(frmMain, Frm_Shell).ShowState()
    End Sub

End Class

''' <summary>
''' 读写功能码
''' </summary>
Public Enum ReadWrite
    [ReadOnly] = 3
    WriteSingle = 6
End Enum
