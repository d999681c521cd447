Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' 程序设置：语言、型号及通讯参数，退出时保存
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono 只正确保存改过的设置，其余写成空值，所以保存前把每项重新赋值一次
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Language() As Integer
            Get
                Return CType(Me("Language"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("COM1")>
        Public Property PortName() As String
            Get
                Return CType(Me("PortName"), String)
            End Get
            Set(ByVal value As String)
                Me("PortName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("HPE100")>
        Public Property ModName() As String
            Get
                Return CType(Me("ModName"), String)
            End Get
            Set(ByVal value As String)
                Me("ModName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property StartUpdate() As String
            Get
                Return CType(Me("StartUpdate"), String)
            End Get
            Set(ByVal value As String)
                Me("StartUpdate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("9600")>
        Public Property BaudRate() As Integer
            Get
                Return CType(Me("BaudRate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("BaudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("One")>
        Public Property StopBits() As Global.System.IO.Ports.StopBits
            Get
                Return CType(Me("StopBits"), Global.System.IO.Ports.StopBits)
            End Get
            Set(ByVal value As Global.System.IO.Ports.StopBits)
                Me("StopBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("None")>
        Public Property Parity() As Global.System.IO.Ports.Parity
            Get
                Return CType(Me("Parity"), Global.System.IO.Ports.Parity)
            End Get
            Set(ByVal value As Global.System.IO.Ports.Parity)
                Me("Parity") = value
            End Set
        End Property

        ''' <summary>
        ''' USB 连接时模块 HID 设备文件
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("/dev/hidraw0")>
        Public Property USBDevice() As String
            Get
                Return CType(Me("USBDevice"), String)
            End Get
            Set(ByVal value As String)
                Me("USBDevice") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.HPE100.My.MySettings
            Get
                Return Global.HPE100.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
