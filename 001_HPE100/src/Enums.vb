' Lists the field order of module information read with function code 04, alongside its base
' address.
Option Explicit On
Option Strict On

Module Enums

    Public Const Addr_ModuleInfo_Fun04 As UInteger = 9950  '模块信息功能码04

    '模块信息(功能码04)
    Public Enum ModuleInfo_Fun04
        模块型号字符1 = 0
        模块型号字符2
        模块型号字符3
        模块型号字符4
        模块型号字符5
        模块型号字符6
        模块型号字符7
        模块型号字符8
        模块型号字符9
        模块型号字符10

        下位机版本字符1
        下位机版本字符2
        下位机版本字符3
        下位机版本字符4
        下位机版本字符5

        模块子型号
        兼容上位机版本号1
        兼容上位机版本号2
        定制标识
        通信下位机版本

        ''' <summary>
        ''' Ten model characters, five version characters and five single fields put this at 20.
        ''' From here the order repeats Define.ModuleInfo shifted by 20, and 总数 ends at 40.
        ''' </summary>
        BootLoader版本
        BootLoader修订版本
        BootLoader发布年
        BootLoader发布月
        BootLoader发布日
        软件版本
        软件修订版本
        软件发布年
        软件发布月
        软件发布日

        硬件版本
        硬件修订版本
        硬件发布年
        硬件发布月
        硬件发布日
        产品名称
        产品型号

        模块ID低
        模块ID高

        保留0

        总数
    End Enum

End Module
