''' <summary>
''' HPE100_8 的显示文本：列表选项和提示信息（中文 _C、繁体 _TW、英文 _E）。
''' 只提供中文和英文，_TW 表为空。
''' </summary>
Module ParaSet_HPE100_8

    '波特率（各语言相同）
    Public Bit_C() As String = {"9600bps", "19200bps", "38400bps"}

    '停止位（各语言相同）
    Public StopBit_C() As String = {"1", "2"}

    '校验位：无、奇、偶
    Public Partial_C() As String = {"无校验", "奇校验", "偶校验"}
    Public Partial_TW() As String = {}
    ''' <summary>
    ''' Entries are picked by the value's position, so the Chinese and English arrays keep the same
    ''' order and length.
    ''' </summary>
    Public Partial_E() As String = {"None Parity", "Odd Parity", "Even Parity"}

    '输入口有效类型
    Public InputAV_C() As String = {"闭合有效", "断开有效"}
    Public InputAV_TW() As String = {}
    Public InputAV_E() As String = {"Close Active", "Open Active"}

    '可编程输入口功能
    Public Input_C() As String = {"未使用", "强启动", "加热控制", "休眠"}
    Public Input_TW() As String = {}
    Public Input_E() As String = {"Not Used", "Force Start", "Heating Control", "Sleep"}

    '输出口有效类型
    Public OutputAV_C() As String = {"闭合输出", "断开输出"}
    Public OutputAV_TW() As String = {}
    Public OutputAV_E() As String = {"Close Output", "Open Output"}

    '开关量输出口功能（1 为遥控输出，监控页可遥控）
    Public Output_C() As String = {"未使用", "遥控输出", "告警输出", "保护输出", "故障输出", "充电状态", "放电状态", "加热状态"}
    Public Output_TW() As String = {}
    ''' <summary>
    ''' These are the same eight entries in the same order as Output_C, with index 1 being the
    ''' remotely controlled function.
    ''' </summary>
    Public Output_E() As String = {"Not Used", "Remote Control", "Warning", "Protection", "Fault", "Charging", "Discharging", "Heating"}

    '加热模式
    Public HeatMode_C() As String = {"模式1", "模式2"}
    Public HeatMode_TW() As String = {}
    Public HeatMode_E() As String = {"Mode 1", "Mode 2"}

    '模块工作状态（实时数据 88）
    Public GensStatus_C() As String = {"正常", "告警", "保护", "故障", "休眠"}
    Public GensStatus_TW() As String = {}
    ''' <summary>
    ''' Five states, indices 0 to 4, in the same order as GensStatus_C.
    ''' </summary>
    Public GensStatus_E() As String = {"Normal", "Warning", "Protection", "Fault", "Sleep"}

    '充放电状态（实时数据 7，1 为待机）
    Public CFD_C() As String = {"充电", "待机", "放电"}
    Public CFD_TW() As String = {}
    ''' <summary>
    ''' ReadMoreEventlog_Big passes CFD_C, CFD_TW and CFD_E to GetDisplayStr together with the
    ''' recorded state code.
    ''' </summary>
    Public CFD_E() As String = {"Charging", "Standby", "Discharging"}

    '电池类型
    Public BatterySelection_C() As String = {"磷酸铁锂", "三元锂", "钛酸锂"}

    ''' <summary>
    ''' Each member's value is an index into info_Text_C and info_Text_E. Both arrays hold twelve
    ''' entries in the same order, so a new member needs a string at the same position in each.
    ''' </summary>
    Public Enum info_Text
        提示 = 0
        写入数据失败
        读取数据失败
        读取配置完成
        模块配置写入完成
        清除历史记录失败
        清除历史记录成功
        读历史记录成功
        读历史记录失败
        升级失败
        升级成功
        必须为待机状态才可升级
    End Enum

    ''' <summary>
    ''' For example, info_Text.升级失败 = 9 selects 升级失败! here and Upgrade failure! in info_Text_E.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "写入数据失败!", "读取数据失败!", "读取配置完成!", "模块配置写入完成!", "清除历史记录失败!", "清除历史记录成功!",
                                      "读历史记录成功!", "读历史记录失败!", "升级失败!", "升级成功!", "必须为待机状态才可升级!"}
    Public info_Text_TW() As String = {}
    Public info_Text_E() As String = {"Info", "Write data failure!", "Read data failure!", "The data reads to complete!", "The data writes in to complete!", "Clear event log failure!", "Clear event log success!",
                                      "Read event log success!", "Read event log failure!", "Upgrade failure!", "Upgrade success!", "The module must be in standby to upgrade!"}

End Module
