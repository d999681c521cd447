' Holds shared state for the connected controller: the active Common instances, connection flags,
' the module information buffer and the offsets of its fields.
Option Explicit On
Option Strict On


'控制器定义
Module Define

    Public CurrentContr As Common
    Public FirstConnect As Boolean = False
    Public KeyName As String = ""

    '模块型号信息
    Public ModuleData(39) As UShort
    Public InData() As UShort


#Region "实时信息菜单"


    '状态内容
    Public Enum ModuleInfo
        ''' <summary>
        ''' 总数 comes out as 23, which is the count of the fields above it, and each reserved name
        ''' matches its own index.
        ''' </summary>
        BootLoader版本 = 0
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

        保留19
        保留20
        保留21
        保留22

        总数


    End Enum

#End Region

#Region "地址定义"


    Public Click_OnLineUpdate As Boolean = False

    Public Const Addr_ModuleInfo As UInteger = 9900  '模块信息地址
#End Region

    Public CurrentMonitorContr As New Common


End Module
