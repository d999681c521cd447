''' <summary>
''' Models one block of consecutive parameter registers starting at Addr as a list of Config items;
''' item i gets address Addr + i, default InitValue(i) and the i-th name returned by Enum.GetNames
''' for the enum named in the constructor. IndataValue holds the PC-side value and ModValue the
''' module's last-read value. ReadConfig sets both from one block read into InData, while
''' ReadModValue refreshes only ModValue; getCompare and WriteConfig act on items where the two
''' differ. WriteConfig writes those items one register at a time, offers retry on failure, polls
''' Common.CancelFlag and advances Common.ProgressBar, and InitValue resets IndataValue to the
''' defaults.
''' </summary>
Public Class BigConfig

    ''' <summary>
    ''' 大配置起始地址
    ''' </summary>
    ''' <remarks></remarks>
    Private _Addr As UInt32
    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
    End Property

    ''' <summary>
    ''' 大配置名称
    ''' </summary>
    ''' <remarks></remarks>
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' 大配置 读/写
    ''' </summary>
    ''' <remarks></remarks>
    Private _ReadValue As Boolean
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property

    Private _ConfigList As New List(Of Config)
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    ''' <summary>
    ''' 大配置初始化
    ''' </summary>
    ''' <param name="InitValue">大配置默认初始值</param>
    ''' <param name="BigConfigAddr"></param>
    ''' <param name="ConfigNum">大配置中配置项的个数</param>
    ''' <param name="_Name"></param>
    ''' <param name="_EnumName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Short, ByVal _Name As String, ByVal _EnumName As String)
        Addr = BigConfigAddr
        Name = _Name

        Dim assembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim EnumType As Type
        EnumType = assembly.GetTypes.First(Function(f) f.Name = _EnumName)
        Dim s() As String
        s = [Enum].GetNames(EnumType)  '获取枚举中的所有项

        For i = 0 To ConfigNum - 1
            Dim a1 As New Config
            a1.InitValue = InitValue(i)
            a1.IndataValue = InitValue(i)
            a1.ModValue = InitValue(i)
            a1.Address = BigConfigAddr + i
            a1.Name = s(i)
            ConfigList.Add(a1)
        Next

    End Sub

    Public Function ReadConfig(Optional ByVal limitLength As Integer = -1) As Boolean
        Dim length As Integer = 0
        length = ConfigList.Count
        Dim addName As String = ""
        If ConfigList Is Nothing Then Return False
        If ReadWriteData(Common.ModAddr, ReadWrite.readOnly, Addr, length, 0) Then
            For ind = 0 To length - 1
                ConfigList.Item(ind).IndataValue = InData(ind)
                ConfigList.Item(ind).ModValue = InData(ind)
            Next
            Return True
        End If
        Return False
    End Function

    Public Function ReadModValue(Optional ByVal limitLength As Integer = -1) As Boolean
        Dim length As Integer = 0
        length = ConfigList.Count
        Dim addName As String = ""
        If ConfigList Is Nothing Then Return False
        If ReadWriteData(Common.ModAddr, ReadWrite.readOnly, Addr, length, 0) Then
            For ind = 0 To length - 1
                ConfigList.Item(ind).ModValue = InData(ind)
            Next
            Return True
        End If
        Return False
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte, Optional ByVal limitLength As Integer = -1) As Boolean
        Dim Length As Integer = 0
        Length = ConfigList.Count
        If limitLength > 0 And limitLength <= ConfigList.Count Then
            Length = limitLength
        End If
        Dim lengthPercent As Double = AvgBar / Length
        Dim ind As Short
        For ind = 0 To Length - 1
            If ConfigList.Item(ind).IndataValue <> ConfigList.Item(ind).ModValue Then
                debugPrint("写入参数地址" & ConfigList.Item(ind).Address & vbTab & "新值是" & ConfigList.Item(ind).IndataValue & vbTab & "旧值是" & ConfigList.Item(ind).ModValue, False)
                If Me Is BigConfig_Module AndAlso (ind = 0 And Not IFWriteContrPassword OrElse
                                                   ConfigList.Item(ind).Address >= Addr_Config_Module + 1 And ConfigList.Item(ind).Address <= Addr_Config_Module + 7) Then
                    Continue For
                End If
                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, ReadWrite.WriteSingle, ConfigList.Item(ind).Address, ConfigList.Item(ind).IndataValue, 0) Then
                        If MsgBox(Info(ParaSet_HPE100_8.info_Text.写入数据失败), MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                            ind = ind - 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    If Common.CancelFlag Then
                        Common.CancelFlag = False
                        Return False
                    End If
                End If
            End If

            If Common.CancelFlag Then
                Common.CancelFlag = False
                Return False
            End If
            Common.ProgressBar.Value = BarValue + CInt(ind * lengthPercent)

        Next

        Return True
    End Function

    Public Sub InitValue()
        For Each Config In ConfigList
            Config.IndataValue = Config.InitValue

        Next
    End Sub

    Public Function getCompare() As Integer
        Dim number As Integer = 0
        For Each Config In ConfigList
            If Config.IndataValue <> Config.ModValue Then
                Common.AddrValue.Add(Config.Name)
                Common.PCValue.Add(Config.IndataValue)
                Common.CtrlValue.Add(Config.ModValue)
                number += 1
            End If
        Next

        Return number
    End Function

End Class
