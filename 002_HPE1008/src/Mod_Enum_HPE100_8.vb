' Names every index and address used for device data. Enum members become array positions that
' start at 0 and rise by one in declaration order, and each 总数 member equals the count of members
' before it. Config_Module, Config_Battery and Config_Protect index the default arrays in
' InitValue_HPE100_8, and JianKong indexes RealTimeData. JianKongBitData indexes the words of
' BitData, and JianKong0 through JianKong13 name bit positions 0 to 15 within a 16-bit word.
' Inserting or removing a member shifts every later value and resizes every array declared from
' 总数.
Imports System.Math
Module Mod_Enum_HPE100_8
    ' **********************************读参数表地址及数量***************************

    Public Enum Config_Module

        密码
        RS485_1通信波特率
        RS485_1通信停止位
        RS485_1奇偶校验位
        级联RS485通信波特率
        级联RS485通信停止位
        级联RS485奇偶校验位
        CAN通信波特率

        开关量输出口1有效类型
        开关量输出口1设置
        可编程输入口1设置
        可编程输入口1有效类型

        ''' <summary>
        ''' Ten consecutive values, 12 to 21. BMS规格1–10 follow at 22 to 31, and 模块地址 is 32, which
        ''' makes Config_Module.总数 equal to 33.
        ''' </summary>
        BMS制造商1
        BMS制造商2
        BMS制造商3
        BMS制造商4
        BMS制造商5
        BMS制造商6
        BMS制造商7
        BMS制造商8
        BMS制造商9
        BMS制造商10

        BMS规格1
        BMS规格2
        BMS规格3
        BMS规格4
        BMS规格5
        BMS规格6
        BMS规格7
        BMS规格8
        BMS规格9
        BMS规格10

        模块地址

        总数
    End Enum

    ''' <summary>
    ''' Eleven members, so 总数 is 11 and the battery default array has slots 0 to 10.
    ''' </summary>
    Public Enum Config_Battery
        系统标称容量
        系统总容量
        均衡开启电压
        均衡开启压差
        单体休眠电压
        单体休眠延时
        预满充SOC
        满充截止电流
        自放电SOC
        自动加热开启温度
        手动加热开启温度
        总数
    End Enum

    ''' <summary>
    ''' 74 members precede 总数. Blank lines only group members visually and do not change any value.
    ''' </summary>
    Public Enum Config_Protect
        单体过冲告警使能
        单体过冲告警阈值
        单体过冲保护阈值
        单体过冲保护返回电压
        单体过冲保护延时

        单体过冲保护返回SOC
        单体过冲保护返回电流
        总体过冲告警使能
        总体过冲告警
        总体过冲保护
        总体过冲保护恢复
        总体过冲保护延时

        总体过冲保护返回SOC
        总体过冲保护返回电流
        单体过放告警使能
        单体过放告警
        单体过放保护
        单体过放保护恢复
        单体过放保护延时
        单体压差大告警使能
        单体压差大告警

        单体压差大保护
        单体压差大保护恢复
        单体压差大保护延时
        总体过放告警使能
        总体过放告警
        总体过放保护
        总体过放保护恢复
        总体过放保护延时

        充电过流告警使能
        充电过流告警
        充电过流保护
        充电过流保护延时
        充电过流返回电流

        放电过流告警使能
        放电过流告警
        放电过流保护1
        放电过流保护1延时
        放电过流保护2
        放电过流保护2延时
        放电过流保护3
        放电过流保护3延时
        放电过流返回电流
        短路保护延时

        MOS高温告警使能
        MOS高温告警
        MOS高温保护
        MOS高温保护恢复
        环境低温告警使能
        环境低温告警
        环境低温保护
        环境低温保护恢复
        环境高温告警使能
        环境高温告警

        环境高温保护
        环境高温保护恢复
        充电高温告警使能
        充电高温告警
        充电高温保护
        充电高温保护恢复
        充电低温告警使能
        充电低温告警
        充电低温保护
        充电低温保护恢复

        放电高温告警使能
        放电高温告警
        放电高温保护
        放电高温保护恢复
        放电低温告警使能
        放电低温告警
        放电低温保护
        放电低温保护恢复
        低电量告警
        短路电流选择

        总数
    End Enum


#Region "实时数据"
    ''' <summary>
    ''' Values run from 0 to 101 and 总数 is 102, matching RealTimeData(101). The number in each 保留
    ''' name equals MonitorAddr (&amp;H82 = 130) plus the member's value: 保留146 is 16, 保留174 is 44
    ''' and 保留231 is 101.
    ''' </summary>
    Public Enum JianKong
        '** 硬件 **
        电池模块电流
        电池模块总压
        剩余容量Ah
        总容量
        循环次数
        电池模块SOC
        电池SOH
        充放电状态
        最终电流mAL
        最终电流mAH
        最终电流1L
        最终电流1H
        大量实时电流L
        大量实时电流H
        小量实时电流L
        小量实时电流H

        保留146
        保留147
        最大充电电流A
        最大放电电流A

        充电电压上限
        放电电压下限
        单体电池个数
        电芯温度个数
        单体最高电压mV
        单体最低电压mV
        电池平均电压mV
        电池组压差mV
        单体最高电压电池编号
        单体最低电压电池编号
        电芯最高温度
        电芯最低温度
        平均温度
        电芯温差
        最高温度温度传感器编号
        最低温度温度传感器编号
        单体电压1
        单体电压2
        单体电压3
        单体电压4
        单体电压5
        单体电压6
        单体电压7
        单体电压8
        保留174
        保留175
        保留176
        保留177
        保留178
        保留179
        保留180
        保留181
        电芯温度1
        电芯温度2
        加热板温度1
        加热板温度2
        MOS温度
        环境温度
        电芯温度1阻值L
        电芯温度1阻值H
        电芯温度2阻值L
        电芯温度2阻值H
        加热板温度1阻值L
        加热板温度1阻值H
        加热板温度2阻值L
        加热板温度2阻值H
        ''' <summary>
        ''' Readings ending in L and H come in adjacent pairs with L first. For example, MOS温度阻值L is
        ''' 66 and MOS温度阻值H is 67.
        ''' </summary>
        MOS温度阻值L
        MOS温度阻值H
        环境温度阻值L
        环境温度阻值H
        保留200
        保留201
        保留202
        保留203
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        实时时钟年
        实时时钟月
        实时时钟日
        实时时钟周
        实时时钟时
        实时时钟分
        实时时钟秒
        固件类型
        保留218
        BMS延时
        保留220
        保留221
        保留222
        保留223
        保留224
        保留225
        保留226
        保留227
        保留228
        保留229
        保留230
        保留231
        总数
    End Enum

    ''' <summary>
    ''' Thirty members, 0 to 29, matching BitData(29) and the second index of BitDataPolling.
    ''' </summary>
    Public Enum JianKongBitData
        JianKong0
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        JianKong11
        JianKong12
        JianKong13
        JianKong14
        JianKong15
        JianKong16
        JianKong17
        JianKong18
        JianKong19
        JianKong20
        JianKong21
        JianKong22
        JianKong23
        JianKong24
        JianKong25
        JianKong26
        JianKong27
        JianKong28
        JianKong29
        总数
    End Enum
    ''' <summary>
    ''' A member's value is its bit position. For example, 充电 is bit 9, which corresponds to the
    ''' mask 2^9 = 512.
    ''' </summary>
    Public Enum JianKong0
        电池系统故障报警
        告警
        保护
        故障
        保留4
        保留5
        保留6
        保留7
        放电
        充电
        静置
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' The same names sit at different bits than in JianKong4. 充电过流 is bit 4 in both, but 充电过温 is
    ''' bit 6 here and bit 9 there, because JianKong4 inserts 短路, 充电器高压 and 充电器反接 ahead of it.
    ''' </summary>
    Public Enum JianKong1
        单体过压
        单体欠压
        总体过压
        总体欠压
        充电过流
        放电过流
        充电过温
        放电过温
        充电低温
        放电低温
        环境过温
        环境低温
        MOS过温
        电量低
        单体压差大
        保留15
    End Enum

    Public Enum JianKong2
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong3
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong4
        单体过压
        单体欠压
        总体过压
        总体欠压
        充电过流
        放电过流
        短路
        充电器高压
        充电器反接
        充电过温
        放电过温
        充电低温
        放电低温
        MOS过温
        环境过温
        环境低温
    End Enum

    Public Enum JianKong5
        单体压差大
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong6
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong7
        充电MOS故障
        放电MOS故障
        NTC故障
        电芯故障
        电流采样故障
        限流电路故障
        MOS管温度故障
        环境温度传感器故障
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong8
        过流信号
        放电MOS导通信号
        充电MOS导通信号
        加热状态
        充电器连接信号
        充电机反接信号
        负载连接信号
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum
    ''' <summary>
    ''' Values come from position, not from the digits in member names. Here 保留3 is bit 5 and
    ''' 加热MOS输出 is bit 8.
    ''' </summary>
    Public Enum JianKong9
        主供电输出
        保留1
        保留2
        充电MOS输出
        放电MOS输出
        保留3
        保留4
        保留5
        加热MOS输出
        保留7
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong10
        拨码开关位置1状态
        拨码开关位置2状态
        拨码开关位置3状态
        拨码开关位置4状态
        保留4
        保留5
        保留6
        保留7

        可编程输入口1状态
        强启按键输入状态
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong11
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        保留4
        保留5
        保留6
        保留7

        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Cell n falls in JianKong12 when n is 16 or less and in JianKong13 otherwise, at bit (n − 1)
    ''' mod 16. For example, 单体20均衡状态 is bit 3 of JianKong13.
    ''' </summary>
    Public Enum JianKong12
        单体1均衡状态
        单体2均衡状态
        单体3均衡状态
        单体4均衡状态
        单体5均衡状态
        单体6均衡状态
        单体7均衡状态
        单体8均衡状态

        单体9均衡状态
        单体10均衡状态
        单体11均衡状态
        单体12均衡状态
        单体13均衡状态
        单体14均衡状态
        单体15均衡状态
        单体16均衡状态
    End Enum

    Public Enum JianKong13
        单体17均衡状态
        单体18均衡状态
        单体19均衡状态
        单体20均衡状态
        单体21均衡状态
        单体22均衡状态
        单体23均衡状态
        单体24均衡状态

        单体25均衡状态
        单体26均衡状态
        单体27均衡状态
        单体28均衡状态
        单体29均衡状态
        单体30均衡状态
        单体31均衡状态
        单体32均衡状态
    End Enum
#End Region

#Region "485实时参数"
    ''' <summary>
    ''' Ten commands with values 0 to 9, so 总数 is 10.
    ''' </summary>
    Public Enum Fun05
        放电MOS控制
        充电MOS控制
        强启动
        加热控制
        系统重启
        强启加热
        遥控输出口1输出
        遥控输出口2输出
        恢复出厂值
        休眠
        总数
    End Enum
#End Region

    ''' <summary>
    ''' &amp;H3A98 is 15000 in decimal.
    ''' </summary>
    Public Const Addr_05Info As UInt32 = &H3A98

    Public JianKongAddr As UInt16 = &H64
    ''' <summary>
    ''' &amp;H82 is 130, the base that the 保留 names in JianKong count from. JianKongAddr above is
    ''' &amp;H64, which is 100.
    ''' </summary>
    Public MonitorAddr As UInt16 = &H82
    ''' <summary>
    ''' The three config blocks start at 2000, 2200 and 2300. Because these are Public fields rather
    ''' than Const, they can be changed while the program runs.
    ''' </summary>
    Public Addr_Config_Module As UInt16 = &H7D0
    Public Addr_Config_Battery As UInt16 = &H898
    Public Addr_Config_Protect As UInt16 = &H8FC

    ''' <summary>
    ''' &amp;H2328 is 9000. CompanyJZ has 20 members, matching JZSJData(19) in Define_HPE100_8.
    ''' </summary>
    Public CompanyJZAddr As UInt16 = &H2328
    Public Enum CompanyJZ
        保留0
        电流大量程零点修正
        电流大量程线性校准
        电流小量程零点修正
        电流小量程线性校准
        保留5
        保留6
        ''' <summary>
        ''' Here the digits in each 保留 name equal the member's value (保留8 is 8). That leaves the
        ''' four NTC entries at 7, 9, 11 and 13, and 百分之五十SOC对应单体开路电压 at 19.
        ''' </summary>
        NTC温度传感器1上拉电阻校准
        保留8
        NTC温度传感器2上拉电阻校准
        保留10
        NTC温度传感器3上拉电阻校准
        保留12
        NTC温度传感器4上拉电阻校准
        保留14
        MOS温度传感器上拉电阻校准
        保留16
        环境温度传感器上拉电阻校准
        保留18
        百分之五十SOC对应单体开路电压
        总数
    End Enum


End Module
