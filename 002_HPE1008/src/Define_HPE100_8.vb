''' <summary>
''' Module-level fields hold the state shared across the program. Buffers are sized to match enums
''' in Mod_Enum_HPE100_8: RealTimeData has JianKong.总数 = 102 slots, BitData has JianKongBitData.总数 =
''' 30 and JZSJData has CompanyJZ.总数 = 20. Polling copies exist for module slots 0 to 15, and the
''' addresses and flags are grouped in ZK. BigConfig_Module, BigConfig_Battery and BigConfig_Protect
''' stay Nothing until InitValue_HPE100_8.SetInitvalue creates them. InData, JZDataBuf,
''' JZAddrDataBuf and EventRecord have no bounds, so they stay Nothing until something ReDims them.
''' </summary>
Module Define_HPE100_8
    Public SoftPassword As UInt16 = 318
    Public ContrPassword As UInt16
    Public IFWriteContrPassword As Boolean
    Public InData() As UInt16
    Public RealTimeData(101) As UInt16
    Public BitData(29) As UInt16
    Public JZSJData(19) As UInt16
    Public Tmr_Rxd_Flag As Boolean
    ''' <summary>
    ''' The first index is the module slot, 0 to 15, the same range as PollingConnectd. The second
    ''' index repeats the BitData layout, 0 to 29.
    ''' </summary>
    Public BitDataPolling(15, 29) As UInt16
    ''' <summary>
    ''' The first index is the module slot 0 to 15. The second follows RealTimeData, so JianKong
    ''' values 0 to 101 index it directly.
    ''' </summary>
    Public RealTimeDataPolling(15, 101) As UInt16
    '新增-通讯
    Public PollingConnectd(15) As Boolean
    Public RealModulePolling(15, 1) As UInt16 '模块在线状态，模块个数
    Public JZDataBuf() As Int64
    Public JZAddrDataBuf() As Int64
    Public JZAddrUsed As Boolean
    Public ReadValueFlag As Boolean = False
    Public RemoteContorlFlag As Byte = 1
    Public WorkNum As Byte
    Public ReadModdataCount As Integer
    Public ReadEventNum As Integer

    ''' <summary>
    ''' Every member except Reserve is Shared or Const, so values are reached as ZK.name without
    ''' ever creating an instance.
    ''' </summary>
    Structure ZK
        Public Const Chinese_Addr As ULong = &H803C800
        Public Const Other_Addr As ULong = &H803E800
        Public Const MainotherString_Addr As ULong = &H8038000
        ''' <summary>
        ''' &amp;H4E20 is 20000 in decimal, far below the other three constants.
        ''' </summary>
        Public Const ChineseUcode_Addr As ULong = &H4E20
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared ByteNum As String = ""
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean

        Public Shared WriteChineseFail As Boolean
        Public Shared MenuString, StrWord, StrWordUcode, OtherStrWordUcode, OtherStrWord, OtherStrAscUcode, OtherStrAsc, LabelStrWord, LabelStrWordUcode As String
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        Public Shared ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer
        ''' <summary>
        ''' Needed because a Visual Basic Structure must declare at least one instance member, and
        ''' every other member here is Shared or Const.
        ''' </summary>
        Dim Reserve As Integer  '保留
    End Structure
    Structure Curve
        Public Points() As Point
    End Structure
    ''' <summary>
    ''' The field names match the groups BMS制造商1–10 and BMS规格1–10 in Config_Module, each of which
    ''' spans ten consecutive slots.
    ''' </summary>
    Structure _Config_string

        Public BMS制造商 As String
        Public BMS规格 As String
    End Structure
    Public IndataValue_Strings As _Config_string
    Public ModValue_Strings As _Config_string
    Public BigConfig_Module, BigConfig_Battery, BigConfig_Protect As BigConfig
    Public DisCurve As Curve

    ''' <summary>
    ''' Every field, including the time parts, voltages and temperatures, is a String, so numeric
    ''' readings must be turned into text before being stored.
    ''' </summary>
    Structure _EventRecord
        Dim EventType As String
        Dim EventYear As String
        Dim EventMonth As String
        Dim EventDay As String
        Dim EventHour As String
        Dim EventMinute As String
        Dim EventSecond As String
        Dim EventWarn1 As String
        Dim EventWarn2 As String
        Dim EventProtect1 As String
        Dim EventProtect2 As String
        Dim EventFault1 As String
        Dim EventVolt As String
        Dim EventCurrent As String
        Dim EventSOC As String
        Dim EventSOH As String
        Dim EventLeft As String
        Dim EventTotal As String
        Dim EventLoop As String
        Dim EventMaxV As String
        Dim EventMinV As String
        Dim EventMaxNum As String
        Dim EventMinNum As String
        Dim EventMaxT As String
        Dim EventMinT As String
        Dim EventMaxTNum As String
        Dim EventMinTNum As String
        Dim EventV1 As String
        Dim EventV2 As String
        Dim EventV3 As String
        Dim EventV4 As String
        Dim EventV5 As String
        Dim EventV6 As String
        Dim EventV7 As String
        Dim EventV8 As String
        Dim EventV9 As String
        Dim EventV10 As String
        Dim EventV11 As String
        Dim EventV12 As String
        Dim EventV13 As String
        Dim EventV14 As String
        Dim EventV15 As String
        Dim EventV16 As String
        Dim EventTemp1 As String
        Dim EventTemp2 As String
        Dim EventTemp3 As String
        Dim EventTemp4 As String
        Dim EventMOSTemp As String
        Dim EventETemp As String
        Dim ChargingMOS As String
        Dim DischargeMOS As String
        Dim HeatingState As String

    End Structure

    ''' <summary>
    ''' &amp;H2710 is 10000 in decimal.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H2710
    Public EventRecord() As _EventRecord

End Module
