Imports System.IO
Imports HPE100_8

''' <summary>
''' 串口连接：连接、读取、写入、比较、对时、模块页的设置按钮，以及它们依靠的通讯规则
''' </summary>
<Collection("UI")>
Public Class LinkTests

    Private Shared Function Wait(ByVal text As String) As Boolean
        ' Before returning False, which fails the calling Assert.True, the method prints
        ' everything that did arrive to help diagnose the failure.
        If PumpUntil(Function() Messages.Contains(text)) Then Return True
        Console.WriteLine("waited for " & text & ", got: " & String.Join(" | ", Messages))
        Return False
    End Function

    Private Shared Function Writes(ByVal m As StandIn, ByVal prefix As String) As String()
        ' A log line is kept when it contains ": write " followed by the prefix, so "22" matches
        ' every register whose number starts with 22.
        Return m.Log().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Contains(": write " & prefix)).ToArray()
    End Function

    ''' <summary>
    ''' 停止主循环，只打开端口，直接调用通讯函数
    ''' </summary>
    Private Shared Sub OpenPortOnly(ByVal port As String)
        ' The main loop is disconnected first so that the test's direct calls have the opened port
        ' to themselves.
        StandIn.Disconnect()
        Common.PortName = port
        Assert.True(OpenCom())
    End Sub

    <Fact>
    Public Sub Connect_ShowsLinkAndModule_AndReadFillsThePages()
        Using m As New StandIn()
            Dim sh = m.Connect()
            Assert.True(Common.ComCmd.isOpen)
            ' Only the first space-separated word of the state label is compared.
            Assert.Equal(Common.Info(ParaSet.info_Text.已连接), sh.LabelState.Text.Split(" "c)(0))
            Assert.Contains("HPE100  V1.03", sh.LabelModule.Text)
            Dim bat = CType(OpenPage("Battery"), Frm_Battery)
            Messages.Clear()
            sh.ButtonRead.PerformClick()
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.读取配置完成)))
            ' The value read into ConfigList(1) is also shown by the battery page's EditConfig_2,
            ' as a Long.
            Assert.Equal(1200, BigConfig_Battery.ConfigList(1).IndataValue)
            Assert.Equal(1200L, bat.EditConfig_2.CValue)
            Assert.StartsWith("HPE100  V", sh.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Connect_WithTheStandInStopped_ReportsComErr()
        Dim m As New StandIn()
        ' The StandIn is disposed before Connect, so no module answers on its port.
        m.Dispose()
        Messages.Clear()
        Dim sh = m.Connect()
        Pump(300)
        Assert.False(Common.ComCmd.isOpen)
        Assert.Equal(Common.Info(ParaSet.info_Text.未连接), sh.LabelState.Text)
        Assert.NotEmpty(Messages)
        ' Disconnecting resets the link state so the next test starts unconnected.
        StandIn.Disconnect()
    End Sub

    <Fact>
    Public Sub TimeSync_AfterConnect_WritesTheClockRegisters()
        Using m As New StandIn()
            m.Connect()
            ' A line such as "addr 1: write 210 = ..." is split after "write ", and its first word
            ' is the register. On connect, registers 210 to 216 are written, except 213.
            Dim regs = Writes(m, "21").Select(Function(l) l.Split({"write "}, StringSplitOptions.None)(1).Split(" "c)(0)).ToArray()
            Assert.Equal({"210", "211", "212", "214", "215", "216"}, regs)
            Assert.Contains("write 211 = " & Now.Month, m.Log())
        End Using
    End Sub

    <Fact>
    Public Sub Write_SendsOnlyChangedValues_WrongPasswordOrCancelWritesNothing()
        Using m As New StandIn("--password", "123")
            Dim sh = m.Connect()
            Messages.Clear()
            sh.ButtonRead.PerformClick()
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.读取配置完成)))
            OpenPage("Module")
            BigConfig_Battery.ConfigList(0).IndataValue = 1400
            BigConfig_Protect.ConfigList(1).IndataValue = 3520

            PasswordAnswer = "999"
            sh.ButtonWrite.PerformClick()
            ' WConfig going False shows the write command has finished. With "999" against the
            ' StandIn's "123", the password is rejected and neither 22xx nor 23xx is written.
            Assert.True(PumpUntil(Function() Not Common.ComCmd.WConfig))
            Assert.Contains("密码错误!", Messages)
            Assert.Empty(Writes(m, "22").Concat(Writes(m, "23")))

            sh.ButtonWrite.PerformClick()
            ' Cancel is clicked right after Write, before the correct password is set. The
            ' expected result is the write-failed prompt with nothing written, and the 1000 ms
            ' pump lets that attempt settle before the next one.
            sh.ButtonCancel.PerformClick()
            PasswordAnswer = "123"
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.写入数据失败)))
            Assert.Empty(Writes(m, "22").Concat(Writes(m, "23")))
            Pump(1000)

            Messages.Clear()
            sh.ButtonWrite.PerformClick()
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.模块配置写入完成)))
            ' Only the two changed values reach the module, in the order shown: battery item 0 to
            ' 2200 and protection item 1 to 2301.
            Assert.Equal({"addr 1: write 2200 = 1400", "addr 1: write 2301 = 3520"}, Writes(m, "22").Concat(Writes(m, "23")).Select(Function(l) l.Trim()))
            ' Resetting to Nothing makes later password dialogs be cancelled by default.
            PasswordAnswer = Nothing
        End Using
    End Sub

    <Fact>
    Public Sub Compare_EqualGivesOK_AfterAnEditDialogListsTheChange()
        Using m As New StandIn("--password", "1234")
            Dim sh = m.Connect()
            Messages.Clear()
            sh.ButtonRead.PerformClick()
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.读取配置完成)))
            sh.ButtonCompare.PerformClick()
            ' Comparing straight after a read, with nothing changed, reports "OK".
            Assert.True(Wait("OK"))
            BigConfig_Battery.ConfigList(2).IndataValue = 3410
            sh.ButtonCompare.PerformClick()
            Assert.True(PumpUntil(Function() Application.OpenForms.OfType(Of Dialog1).Any()))
            Dim d = Application.OpenForms.OfType(Of Dialog1).First()
            Assert.Equal(1, d.ListView1.Items.Count)
            ' The one row holds the item name, the edited value 3410 and the module's 3400.
            Assert.Equal({"均衡开启电压", "3410", "3400"}, d.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))
            d.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ModulePage_SetButtonsWriteTheLink_AndAddressSetChangesTheModuleTalkedTo()
        Using m As New StandIn("--addr", "1,2")
            m.Connect()
            Dim mp = CType(OpenPage("Module"), Frm_Module)
            mp.ComboBox1.SelectedIndex = 1
            '这几个设置按钮在页面上是隐藏的（GroupBox1.Visible = False），直接调用它们的处理程序
            CallHandler(mp, "Button1_Click")
            Assert.True(PumpUntil(Function() Writes(m, "2001").Any()))
            mp.ComboBox2.SelectedIndex = 1
            CallHandler(mp, "Button2_Click")
            Assert.True(PumpUntil(Function() Writes(m, "2002").Any()))
            mp.ComboBox3.SelectedIndex = 2
            CallHandler(mp, "Button3_Click")
            Assert.True(PumpUntil(Function() Writes(m, "2003").Any()))
            ' Each combo box's SelectedIndex is written as the register value at address 1, so
            ' index 1 writes 1 and index 2 writes 2.
            Assert.Equal({"addr 1: write 2001 = 1", "addr 1: write 2002 = 1", "addr 1: write 2003 = 2"}, Writes(m, "200").Select(Function(l) l.Trim()))

            mp.EditConfig_3.CValue = 2
            mp.Button4.PerformClick()
            ' Button4 applies EditConfig_3 as the new module address. Once ModAddr is 2, the
            ' following read goes to module 2, whose ConfigList(32) reads back 2.
            Assert.True(PumpUntil(Function() Common.ModAddr = 2))
            Messages.Clear()
            Shell().ButtonRead.PerformClick()
            Assert.True(Wait(Txt(ParaSet_HPE100_8.info_Text.读取配置完成)))
            Assert.Equal(2, BigConfig_Module.ConfigList(32).IndataValue)
        End Using
    End Sub

    <Fact>
    Public Sub Crc_OfAKnownFrame()
        ' Modbus CRC-16 starts from 0xFFFF. Fed the six bytes of the frame 01 03 00 00 00 01, it
        ' yields low byte 0x84 then high byte 0x0A, the CRC that this well-known frame carries.
        Common.CRCH = &HFF
        Common.CRCL = &HFF
        For Each b As Byte In {1, 3, 0, 0, 0, 1}
            Common.Calc_CRC(b)
        Next
        Assert.Equal({&H84, &HA}, {Common.CRCL, Common.CRCH})
    End Sub

    <Theory, InlineData(3), InlineData(4)>
    Public Sub ReadWriteData_SplitsAReadOfMoreThan120Registers(ByVal fun As Byte)
        Using m As New StandIn()
            OpenPortOnly(m.Port)
            ' Clearing InData first means the length check can only pass because of this read.
            Define_HPE100_8.InData = Nothing
            ' 130 registers is more than 120, so the read is sent in parts, but InData still ends
            ' up with all 130 values in order. InData(101) is therefore register 2301.
            Assert.True(Common_HPE100_8.ReadWriteData(1, fun, 2200, 130))
            Assert.Equal(130, Define_HPE100_8.InData.Length)
            Assert.Equal({1200, 3500}, {Define_HPE100_8.InData(1), Define_HPE100_8.InData(101)})
            '外壳的读取（读模块信息用）同样分段
            Assert.True(Common.ReadWriteData(1, fun, 2200, 130))
            Common.COM.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReadWriteData_BadCrcIsTriedThreeTimesThenFails()
        ' A random folder name keeps the pseudo-terminal links of separate runs apart.
        Dim dir = Path.Combine(Path.GetTempPath(), "hpe-crc-" & Guid.NewGuid().ToString("N").Substring(0, 6))
        Directory.CreateDirectory(dir)
        ' socat joins two pseudo-terminals, linked as a and b. The program opens a, and the thread
        ' below answers on b.
        Dim socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & dir & "/a pty,raw,echo=0,link=" & dir & "/b") With {.UseShellExecute = False})
        Try
            Assert.True(PumpUntil(Function() File.Exists(dir & "/b"), 5000))
            Dim requests As Integer
            Dim fake As New Threading.Thread(Sub()
                                                 Try
                                                     Dim rd As New FileStream(dir & "/b", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                                     Dim wr As New FileStream(dir & "/b", FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
                                                     Dim buf(7) As Byte
                                                     Do While rd.Read(buf, 0, 8) > 0
                                                         requests += 1
                                                         ' Every 8-byte request gets the same 7-byte reply,
                                                         ' whose last two bytes are zeros in the CRC
                                                         ' position.
                                                         wr.Write({1, 3, 2, 0, 5, 0, 0}, 0, 7)
                                                         wr.Flush()
                                                     Loop
                                                 Catch ex As Exception
                                                 End Try
                                             End Sub) With {.IsBackground = True}
            fake.Start()
            OpenPortOnly(dir & "/a")
            Assert.False(Common_HPE100_8.ReadWriteData(1, 3, 100, 1))
            ' Exactly three requests reached b, so the read is sent three times before
            ' ReadWriteData returns False and sets ComData_Err.
            Assert.Equal(3, requests)
            Assert.True(Common.ComData_Err)
            Common.COM.Close()
        Finally
            ' Killing socat in Finally keeps it from outliving a failed test.
            socat.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ReadMoudleInfo_RefusesAModuleThatNeedsANewerProgram()
        Using m As New StandIn()
            OpenPortOnly(m.Port)
            Common.tipProductVerLow = True
            Assert.True(Common.ReadMoudleInfo())
            ' Writing 0x1 to register 9966 is still accepted. Writing 0x101 makes ReadMoudleInfo
            ' return False, show the upgrade prompt and set notMatchVerFlag.
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, 9966, &H1))
            Assert.True(Common.ReadMoudleInfo())
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, 9966, &H101))
            Messages.Clear()
            Assert.False(Common.ReadMoudleInfo())
            Pump(300)
            Assert.Contains("上位机版本过低，请升级V1.1.0.0", Messages)
            Assert.True(Common.notMatchVerFlag)
            Common.COM.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfig_SkipsPasswordUnlessAsked_AndTheLinkRegisters()
        Using m As New StandIn()
            OpenPortOnly(m.Port)
            ' ModValue 0 against IndataValue 1 makes each of the first nine module items differ.
            For i = 0 To 8
                BigConfig_Module.ConfigList(i).ModValue = 0
                BigConfig_Module.ConfigList(i).IndataValue = 1
            Next
            IFWriteContrPassword = False
            ' With IFWriteContrPassword False, WriteConfig(0, 10, 9) writes only 2008 of the 200x
            ' registers. With it True, 2000 is written as well.
            Assert.True(BigConfig_Module.WriteConfig(0, 10, 9))
            Assert.Equal({"addr 1: write 2008 = 1"}, Writes(m, "200").Select(Function(l) l.Trim()))
            IFWriteContrPassword = True
            Assert.True(BigConfig_Module.WriteConfig(0, 10, 9))
            Assert.Contains("addr 1: write 2000 = 1", m.Log())
            IFWriteContrPassword = False
            Common.COM.Close()
        End Using
        ' SetInitvalue restores the configuration values this test changed.
        SetInitvalue()
    End Sub

End Class
