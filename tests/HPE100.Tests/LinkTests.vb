Imports HPE100_8

''' <summary>
''' 串口连接：连接、读取、写入、比较、对时、模块页的设置按钮
''' </summary>
<Collection("UI")>
Public Class LinkTests

    <Fact>
    Public Sub Connect_ReadsModuleInfo_AndReadFillsThePages()
        Using m As New StandIn()
            Dim sh = m.Connect()
            Assert.True(Common.ComCmd.isOpen)
            Assert.Equal("HPE100", Common.ContrMonitorName)
            Assert.Contains("V1.03", sh.LabelModule.Text)
            Dim bat = CType(OpenPage("Battery"), Frm_Battery)
            Messages.Clear()
            sh.ButtonRead.PerformClick()
            Assert.True(PumpUntil(Function() Messages.Count > 0))
            Assert.Equal(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.读取配置完成), Messages(0))
            Assert.Equal(1200, BigConfig_Battery.ConfigList(1).IndataValue)
            Assert.Equal(1200L, bat.EditConfig_2.CValue)
        End Using
    End Sub

End Class
