Partial Public Class Frm_Monitor
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label135 As System.Windows.Forms.Label

    Public Enum UseStr
        单体过压_告警
        单体欠压_告警
        总体过压_告警
        总体欠压_告警
        充电过流_告警
        放电过流_告警
        充电过温_告警
        放电过温_告警
        充电低温_告警
        放电低温_告警
        环境过温_告警
        环境低温_告警
        MOS过温_告警
        电量低_告警
        单体压差大
        单体过压_保护
        单体欠压_保护
        总体过压_保护
        总体欠压_保护
        充电过流_保护
        放电过流_保护
        短路_保护
        充电器高压_保护
        充电器反接_保护
        充电过温_保护
        放电过温_保护
        充电低温_保护
        放电低温_保护
        MOS过温_保护
        环境过温_保护
        环境低温_保护
        单体压差大_保护
        充电MOS故障
        放电MOS故障
        NTC故障
        电芯故障
        电流采样故障
        限流电路故障
        MOS管温度故障
        环境温度传感器故障
    End Enum

    Public Shared Function GetStr(ByVal s As UseStr) As String
        Return s.ToString()
    End Function

    Private Sub Linguister2(ByVal out1 As Boolean, ByVal out2 As Boolean, ByVal out3 As Boolean)
    End Sub
End Class
