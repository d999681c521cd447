Imports System.Drawing
Imports HPE100_8

''' <summary>
''' 监控页：循环读到的数据、告警/保护/故障列表、轮询、遥控输出
''' </summary>
<Collection("UI")>
Public Class MonitorTests

    Private Shared Function OpenMonitor() As Frm_Monitor
        Dim f = CType(OpenPage("Engine Status"), Frm_Monitor)
        ' The page counts as ready once Label55 shows its text.
        Assert.True(PumpUntil(Function() f.Label55.Text = "遥控输出"))
        Return f
    End Function

    ''' <summary>
    ''' 灯的状态：图片是空白占位图，所以看 setData 换灯时读的状态位
    ''' </summary>
    Private Shared Function Lit(ByVal word As Integer, ByVal bit As Integer) As Boolean
        ' BitData(word) is one status word, and BitDataN tests one of its bits.
        Return Common_HPE100_8.BitDataN(BitData(word), bit)
    End Function

    Private Shared Function Items(ByVal l As ListBox) As String()
        Return l.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' 用程序的写单个寄存器改替身的状态字或实时值（等应答时循环不能插进来）
    ''' </summary>
    Private Shared Sub SetReg(ByVal addr As Integer, ByVal v As Integer)
        Dim busy = GetType(Frm_Shell).GetField("Busy", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        busy.SetValue(Shell(), True)
        Try
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, addr, CUShort(v), 0))
        Finally
            ' Clearing Busy in Finally keeps the cycle from staying paused when the write fails.
            busy.SetValue(Shell(), False)
        End Try
    End Sub

    <Fact>
    Public Sub Page_ShowsTheModulesValues_AndFollowsItsClock()
        Using m As New StandIn()
            m.Connect()
            Dim f = OpenMonitor()
            ' Opening the monitor page sets ReadMonitorData, and opening another page clears it.
            Assert.True(Common.ComCmd.ReadMonitorData)
            ' A filled ListBox3 shows that at least one monitor cycle has completed.
            Assert.True(PumpUntil(Function() f.ListBox3.Items.Count > 0))
            Assert.Equal({"120.00Ah", "81.60Ah", "37", "68.0%", "98.5%", "待机", "正常"},
                         {f.Label12.Text, f.Label11.Text, f.Label13.Text, f.Label14.Text, f.Label15.Text, f.Label16.Text, f.Label124.Text})
            ' Live values change between cycles, so these checks use patterns: two decimals with
            ' the unit, voltage 26.xx, and cell voltage 32xx or 33xx mV.
            Assert.Matches("^-?0\.\d\dA$", f.Label9.Text)
            Assert.Matches("^26\.\d\dV$", f.Label10.Text)
            Assert.Matches("^3[23]\d\dmV$", f.Label61.Text)
            Assert.Equal({False, True, False, False, False, True, False, False},
                         {f.Label69, f.Label70, f.Label71, f.Label72, f.Label73, f.Label74, f.Label75, f.Label76}.Select(Function(l) l.Visible))
            Assert.Equal({"25.3℃", "23.1℃", "28.5℃"}, {f.Label39.Text, f.Label95.Text, f.Label96.Text})
            Assert.Equal({"HPE100-8-150", "1.3", "1.2", "2024-06-18"}, {f.Label110.Text, f.Label112.Text, f.Label114.Text, f.Label111.Text})
            Assert.Equal({"单体压差大"}, Items(f.ListBox1))
            Assert.Equal({"短路", "单体压差大"}, Items(f.ListBox2))
            Assert.Equal({"NTC故障"}, Items(f.ListBox3))
            '充放电 MOS 导通，输出口断开，输入口1 闭合
            Assert.True(Lit(9, 3) AndAlso Lit(9, 4))
            Assert.False(Lit(11, 0))
            Assert.True(Lit(10, 8))
            Assert.True(f.Button4.Visible AndAlso f.Button5.Visible)
            '时钟在走
            Dim clock = f.Label113.Text
            Assert.StartsWith(Now.ToString("yyyy-MM-dd"), clock)
            ' Label113 should change within 4 seconds because the module's clock keeps running.
            Assert.True(PumpUntil(Function() f.Label113.Text <> clock, 4000))
            OpenPage("Module")
            Assert.False(Common.ComCmd.ReadMonitorData)
        End Using
    End Sub

    <Fact>
    Public Sub RemoteButtons_SwitchOutput1_AndTheLightFollows()
        Using m As New StandIn()
            m.Connect()
            Dim f = OpenMonitor()
            f.Button4.PerformClick()
            ' Button4 writes coil 15006 with AA55 and Button5 writes 0. Bit 0 of status word 11
            ' then follows on a later cycle.
            Assert.True(PumpUntil(Function() m.Log().Contains("coil 15006 value AA55")))
            Assert.True(PumpUntil(Function() Lit(11, 0)))
            f.Button5.PerformClick()
            Assert.True(PumpUntil(Function() m.Log().Contains("coil 15006 value 0")))
            Assert.True(PumpUntil(Function() Not Lit(11, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub Polling_ReadsAddresses1To16_AndShowsTheSelectedModule()
        Using m As New StandIn("--addr", "1,3")
            m.Connect()
            Dim f = OpenMonitor()
            f.CheckBox1.Checked = True
            Try
                Assert.True(f.TabControl1.Visible)
                ' PollingConnectd is indexed from 0, so index 2 is address 3. With addresses 1 and
                ' 3 present, index 1 (address 2) stays offline. The wait allows 40 seconds because
                ' polling runs through addresses 1 to 16.
                Assert.True(PumpUntil(Function() PollingConnectd(2), 40000))
                Assert.True(PollingConnectd(0))
                Assert.False(PollingConnectd(1))
                f.TabControl1.SelectedIndex = 2
                Pump(700)
                Assert.Equal({"模块1", "模块2(离线)", "模块3"}, f.TabControl1.TabPages.Cast(Of TabPage).Take(3).Select(Function(p) p.Text))
                '拨码开关 = 地址 3
                Assert.Equal(3, BitDataPolling(2, 10) And 15)
                Assert.Equal(RealTimeDataPolling(2, 36) & "mV", f.Label61.Text)
                Assert.Equal({"短路", "单体压差大"}, Items(f.ListBox2))
                Assert.True(f.Button4.Visible)
                Assert.False(f.Button6.Visible)
            Finally
                ' Unchecking in Finally stops polling and hides the tabs even if an assertion
                ' failed.
                f.CheckBox1.Checked = False
            End Try
            Assert.False(Common.IsPolling)
            Assert.False(f.TabControl1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmType_Bit3BeforeBit1BeforeBit2()
        Using m As New StandIn()
            m.Connect()
            ' 0x6 sets bits 1 and 2 and gives Warning, and 0x4 (bit 2 only) gives Shutdown. 0
            ' gives DefaultValue, and 0xA (bits 1 and 3) gives Common, so bit 3 wins over bit 1
            ' and bit 1 over bit 2.
            For Each c In {New With {.w = &H6, .t = Common._AlarmType.Warning}, New With {.w = &H4, .t = Common._AlarmType.Shutdown},
                           New With {.w = &H0, .t = Common._AlarmType.DefaultValue}, New With {.w = &HA, .t = Common._AlarmType.Common}}
                SetReg(100, c.w)
                Assert.True(PumpUntil(Function() Common.AlarmType = c.t), "word 0 = " & c.w)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Lists_NameEachSetBit_InTheCurrentLanguage()
        Using m As New StandIn()
            m.Connect()
            Dim f = OpenMonitor()
            ' In register 101, 0x4001 sets bits 0 and 14, giving the two names in ListBox1.
            ' Zeroing 104 and 105 empties ListBox2, and 0x20 sets bit 5 of 107, giving the single
            ' ListBox3 name.
            SetReg(101, &H4001)
            SetReg(104, 0)
            SetReg(105, 0)
            SetReg(107, &H20)
            Try
                Assert.True(PumpUntil(Function() Items(f.ListBox3).SequenceEqual({"限流电路故障"})))
                Assert.Equal({"单体过压", "单体压差大"}, Items(f.ListBox1))
                Assert.Empty(f.ListBox2.Items)
                ' The lists switch to English names on the next refresh. Finally restores Chinese
                ' because other tests compare Chinese text.
                Common.Language = Common._Language.English
                Assert.True(PumpUntil(Function() Items(f.ListBox3).SequenceEqual({"CCB Fault"})))
                Assert.Equal({"Cell OverVolt", "High Cell Voltage difference"}, Items(f.ListBox1))
            Finally
                Common.Language = Common._Language.Chinese
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SignedValues_AndSentinels()
        Using m As New StandIn()
            m.Connect()
            Dim f = OpenMonitor()
            '电芯温度1、2，加热板温度1（0.1 ℃）
            SetReg(182, &HFF9C)
            SetReg(183, &H7FFF)
            SetReg(184, &H7FFE)
            Assert.True(PumpUntil(Function() f.Label100.Text = "-10.0℃"))
            Assert.Equal({"++++℃", "####℃"}, {f.Label99.Text, f.Label98.Text})
        End Using
        ' With these arguments, 0x7FFF comes back as the plain number 32767 rather than a marker.
        Assert.Equal("32767", Common_HPE100_8.GetMonitorValue(&H7FFF, -1, True))
        ' The two words form a signed 32-bit value, high word first: FFFF FFFF gives -1 and FFFF
        ' FF9C gives -100. 7FFF with FFFF or FFFE gives the markers, and passing True turns 7FFF
        ' FFFF into 2147483647.
        Assert.Equal({"-1", "-100", "++++", "####", "2147483647"},
                     {Common_HPE100_8.CU16toInt32(&HFFFF, &HFFFF), Common_HPE100_8.CU16toInt32(&HFFFF, &HFF9C),
                      Common_HPE100_8.CU16toInt32(&H7FFF, &HFFFF), Common_HPE100_8.CU16toInt32(&H7FFF, &HFFFE),
                      Common_HPE100_8.CU16toInt32(&H7FFF, &HFFFF, True)})
    End Sub

End Class
