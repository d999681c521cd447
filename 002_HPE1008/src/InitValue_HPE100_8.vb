''' <summary>
''' Builds the default values for three configuration blocks and wraps each block in a BigConfig.
''' Each default array has exactly Config_*.总数 slots (33, 11 and 74). The arrays are filled by enum
''' name, so the order of the assignments does not have to follow enum order. SetInitvalue must run
''' before anything uses BigConfig_Module, BigConfig_Battery or BigConfig_Protect, which are Nothing
''' until then. Slots that are never assigned keep the UInt16 default of 0, which is what the BMS制造商
''' and BMS规格 groups hold afterwards.
''' </summary>
Module InitValue_HPE100_8
    ''' <summary>
    ''' An upper bound of 总数 - 1 gives 总数 slots, so every enum member from 0 through 总数 - 1 is a
    ''' valid index.
    ''' </summary>
    Public InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.总数 - 1) As UInt16
    Public InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.总数 - 1) As UInt16
    Public InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总数 - 1) As UInt16
    Public Sub SetInitvalue()

        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.密码) = 1234
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.RS485_1通信波特率) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.RS485_1通信停止位) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.RS485_1奇偶校验位) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.级联RS485通信波特率) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.级联RS485通信停止位) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.级联RS485奇偶校验位) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.CAN通信波特率) = 1
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.开关量输出口1有效类型) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.开关量输出口1设置) = 1
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.模块地址) = 15
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.可编程输入口1有效类型) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.可编程输入口1设置) = 0
        InitValue_Config_Module(Mod_Enum_HPE100_8.Config_Module.总数 - 1) = 1


        ' Every default must fit in UInt16, 0 to 65535. Products such as 135 * 10 = 1350 are
        ' constants worked out when compiling, and the largest value in this routine is 800 * 10 =
        ' 8000.
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.系统标称容量) = 135 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.系统总容量) = 135 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.均衡开启电压) = 345 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.均衡开启压差) = 5 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.单体休眠电压) = 250 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.单体休眠延时) = 5
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.预满充SOC) = 95 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.满充截止电流) = 500 * 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.自放电SOC) = 10
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.自动加热开启温度) = 0
        InitValue_Config_Battery(Mod_Enum_HPE100_8.Config_Battery.手动加热开启温度) = 5 * 10


        ' Each protection group has an enable flag, an alarm level, a protection level, a recovery
        ' level and a delay. For cell overcharge the alarm is 3550 and protection is 3650, and
        ' recovery comes back below both at 3450.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲告警阈值) = 355 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲保护阈值) = 365 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲保护返回电压) = 345 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲保护延时) = 3 * 10

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲保护返回SOC) = 90
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过冲保护返回电流) = 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲告警) = 288 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲保护) = 292 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲保护恢复) = 276 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲保护延时) = 3 * 10

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲保护返回SOC) = 90
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过冲保护返回电流) = 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过放告警使能) = 1
        ' In the under-voltage direction the order flips: protection at 2600 is below the alarm at
        ' 2700, and recovery at 2950 lies above both.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过放告警) = 270 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过放保护) = 260 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过放保护恢复) = 295 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体过放保护延时) = 1 * 10 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过放告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过放告警) = 216 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过放保护) = 208 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过放保护恢复) = 236 '无
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.总体过放保护延时) = 2 * 10 '无
        ' These assignments run in a different order from Config_Protect, where the 单体压差大 members
        ' come before the 总体过放 members. Because every slot is indexed by name, the order here has
        ' no effect.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体压差大告警使能) = 1

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体压差大告警) = 50 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体压差大保护) = 80 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体压差大保护恢复) = 750
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.单体压差大保护延时) = 10

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电过流告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电过流告警) = 1025
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电过流保护) = 1500
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电过流保护延时) = 30
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电过流返回电流) = 10

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流告警) = 150 * 10
        ' The three discharge over-current stages trade level for delay: 2000 with a delay of 150,
        ' 5000 with 50, and 8000 with 20. The higher the current, the shorter the delay.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护1) = 200 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护1延时) = 15 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护2) = 500 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护2延时) = 5 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护3) = 800 * 10

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流保护3延时) = 2 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电过流返回电流) = 10 * 10
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.短路保护延时) = 300
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.MOS高温告警使能) = 1
        ' Temperature thresholds are written as plain numbers, without the * 10 factor used for
        ' the voltage and current entries.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.MOS高温告警) = 95
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.MOS高温保护) = 115
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.MOS高温保护恢复) = 85

        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境低温告警使能) = 1
        ' A constant such as -10 is out of range for UInt16 and fails to convert when compiling,
        ' so every negative threshold goes through Common_HPE100_8.Cuint16 instead.
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境低温告警) = Common_HPE100_8.Cuint16(-10)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境低温保护) = Common_HPE100_8.Cuint16(-20)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境低温保护恢复) = 0
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境高温告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境高温告警) = 60
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境高温保护) = 70
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.环境高温保护恢复) = 50
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电高温告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电高温告警) = 50
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电高温保护) = 65
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电高温保护恢复) = 55
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电低温告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电低温告警) = 0
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电低温保护) = Common_HPE100_8.Cuint16(-10)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.充电低温保护恢复) = Common_HPE100_8.Cuint16(-1)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电高温告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电高温告警) = 50
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电高温保护) = 65
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电高温保护恢复) = 60
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电低温告警使能) = 1
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电低温告警) = 0
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电低温保护) = Common_HPE100_8.Cuint16(-20)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.放电低温保护恢复) = Common_HPE100_8.Cuint16(-10)
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.低电量告警) = 5
        InitValue_Config_Protect(Mod_Enum_HPE100_8.Config_Protect.短路电流选择) = 1

        ' Each BigConfig receives its default array, the matching Addr_Config_* value, its slot
        ' count and two name strings. The Addr values are 2000, 2200 and 2300, so with 33, 11 and
        ' 74 slots the ranges 2000–2032, 2200–2210 and 2300–2373 do not overlap.
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Mod_Enum_HPE100_8.Addr_Config_Module, Mod_Enum_HPE100_8.Config_Module.总数, "Module", "Config_Module")
        BigConfig_Battery = New BigConfig(InitValue_Config_Battery, Mod_Enum_HPE100_8.Addr_Config_Battery, Mod_Enum_HPE100_8.Config_Battery.总数, "Battery", "Config_Battery")
        BigConfig_Protect = New BigConfig(InitValue_Config_Protect, Mod_Enum_HPE100_8.Addr_Config_Protect, Mod_Enum_HPE100_8.Config_Protect.总数, "Protect", "Config_Protect")
    End Sub
End Module
