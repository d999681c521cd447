Imports System.IO
Imports System.IO.Ports
Imports HPE100_8

''' <summary>
''' 日期/时间及通讯设置页（对时、串口设置）和程序升级
''' </summary>
<Collection("UI")>
Public Class DateTimeTests

    <Fact>
    Public Sub TimeAdjust_SetsTheModuleClock_ChosenThenPc()
        Using m As New StandIn()
            m.Connect()
            Dim p = CType(OpenPage("TimeAdjust"), Frm_DateTime)
            Assert.True(NearNow(p.Label4.Text))
            p.DateTimePicker1.Value = New Date(2031, 3, 4, 5, 6, 7)
            p.Button2.PerformClick()
            Assert.True(PumpUntil(Function() p.Label2.Text.StartsWith("2031-03-04 05:06:")))
            Assert.Equal(0UL, Common.ComCmd.WriteJZData)
            p.Button1.PerformClick()
            Assert.True(PumpUntil(Function() NearNow(p.Label2.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub LinkSettings_BaudStopBitsAndParityReachTheOpenPortAtTheNextCycle()
        Using m As New StandIn()
            m.Connect()
            Dim p = CType(OpenPage("TimeAdjust"), Frm_DateTime)
            Assert.Equal("9600bps", p.ComboBox1.Text)
            p.ComboBox1.SelectedIndex = 2
            p.ComboBox2.SelectedIndex = 1
            p.ComboBox3.SelectedIndex = 2
            p.Button3.PerformClick()
            Assert.Equal(Parity.Even, Common._Parity)
            Assert.True(PumpUntil(Function() Common.COM.BaudRate = 38400 And Common.COM.StopBits = StopBits.Two And Common.COM.Parity = Parity.Even))
            '链路继续：模块时钟仍在走
            Dim s = RealTimeData(JianKong.实时时钟秒)
            Assert.True(PumpUntil(Function() RealTimeData(JianKong.实时时钟秒) <> s))
            Assert.False(Common.ComData_Err)
        End Using
    End Sub

    <Theory, InlineData(Nothing), InlineData("USB")>
    Public Sub Upgrade_SendsTheWholeFile_ThroughCase12_TwiceOnOneConnection(ByVal link As String)
        Using m As New StandIn()
            Shell() '主窗口打开时从设置读 USBDevice
            Common.USBDevice = m.UsbDev
            m.Connect(link)
            For Each size In {1000, 700}
                Dim fw(size - 1) As Byte
                Call New Random(size).NextBytes(fw)
                Dim bars As New List(Of Integer)
                Dim h As Common.Ev_SetBarValueEventHandler = Sub(v) bars.Add(v)
                AddHandler Common.Ev_SetBarValue, h
                Common.ContrMonitorSofVersion = ""
                Try
                    Upgrade(fw)
                    Assert.True(PumpUntil(Function() Messages.Contains(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.升级成功))))
                Finally
                    RemoveHandler Common.Ev_SetBarValue, h
                End Try
                Assert.Equal(fw, File.ReadAllBytes(Path.Combine(m.Dir, "firmware.bin")))
                Assert.Contains("restarted with a " & size & "-byte image", m.Log())
                Assert.Equal(10, bars.First())
                Assert.Equal(95, bars.Last())
                Assert.Equal(bars.OrderBy(Function(v) v), bars)
                Assert.Equal(9600, Common.COM.BaudRate)
                Assert.False(Common.ComCmd.ReadyUpDate)
                '升级后不在 BOOT；串口重新读取模块信息，状态栏显示版本
                Assert.False(Common.IsBoot)
                If link Is Nothing Then Assert.True(PumpUntil(Function() Shell().LabelModule.Text.EndsWith("V1.03")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Upgrade_OutsideStandby_IsRefusedBeforeTheBootLoader()
        Using m As New StandIn("--state", "2")
            m.Connect()
            Upgrade(New Byte() {1, 2, 3})
            Assert.True(PumpUntil(Function() Messages.Contains(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.必须为待机状态才可升级))))
            Assert.False(Common.ComCmd.ReadyUpDate)
            Assert.DoesNotContain("boot loader", m.Log())
        End Using
    End Sub

    <Fact>
    Public Sub Upgrade_UnreadableFile_FailsWithoutSending_AndTheLinkSettingsComeBack()
        Using m As New StandIn()
            m.Connect()
            Common._Parity = Parity.Even
            Messages.Clear()
            Common.StartUpdate = TempFile(".bin")
            Common.ComCmd.ReadyUpDate = True
            Assert.True(PumpUntil(Function() Messages.Contains(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.升级失败))))
            Assert.False(File.Exists(Path.Combine(m.Dir, "firmware.bin")))
            '进入 BOOT 时改成 115200、无校验；失败后下一个循环恢复设置
            Assert.True(PumpUntil(Function() Common.COM.BaudRate = 9600 And Common.COM.Parity = Parity.Even))
        End Using
    End Sub

    ''' <summary>
    ''' 100 字节分成 48、48、4 三帧：地址、功能码 10、32 位地址、字节数、数据、CRC（低字节在前）
    ''' </summary>
    <Fact>
    Public Sub ReadWritePic_Function10_Splits48ByteFramesWithCrc()
        StandIn.Disconnect()
        Dim dir = Path.Combine(Path.GetTempPath(), "hpe-pic-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(dir)
        Dim a = Path.Combine(dir, "a"), b = Path.Combine(dir, "b")
        Using socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & a & " pty,raw,echo=0,link=" & b) With {.UseShellExecute = False})
            Try
                Assert.True(PumpUntil(Function() File.Exists(a) And File.Exists(b), 5000))
                Dim data = Enumerable.Range(0, 100).Select(Function(i) CByte(i * 7 And &HFF)).ToArray()
                Using rx As New FileStream(b, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                    Common.COM.PortName = a
                    Common.COM.Open()
                    Assert.True(Common_HPE100_8.ReadWritePic(1, 10, &H8004000UL, 100, BitConverter.ToString(data).Replace("-", "")))
                    Common.COM.Close()
                    Dim got(126) As Byte, n = 0
                    Dim reader = Threading.Tasks.Task.Run(Sub()
                                                              While n < got.Length
                                                                  n += rx.Read(got, n, got.Length - n)
                                                              End While
                                                          End Sub)
                    Assert.True(reader.Wait(5000))
                    Dim at = 0
                    For Each size In {48, 48, 4}
                        Dim f = got.Skip(at).Take(9 + size).ToArray()
                        Assert.Equal(New Byte() {1, 10, 8, 0, &H40, CByte((at \ 57) * 48), CByte(size)}, f.Take(7))
                        Assert.Equal(data.Skip((at \ 57) * 48).Take(size), f.Skip(7).Take(size))
                        Dim c = Crc(f, 7 + size)
                        Assert.Equal({CByte(c And &HFF), CByte(c >> 8)}, f.Skip(7 + size))
                        at += 9 + size
                    Next
                End Using
            Finally
                If Common.COM.IsOpen Then Common.COM.Close()
                socat.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' 升级命令选定文件后的两步（与主窗口相同）
    ''' </summary>
    Private Shared Sub Upgrade(ByVal bytes() As Byte)
        Messages.Clear()
        Common.StartUpdate = TempFile(".bin")
        File.WriteAllBytes(Common.StartUpdate, bytes)
        Common.ComCmd.ReadyUpDate = True
    End Sub

    Private Shared Function NearNow(ByVal text As String) As Boolean
        Dim t As Date
        Return Date.TryParse(text, t) AndAlso Math.Abs((t - Now).TotalSeconds) < 5
    End Function

    Private Shared Function Crc(ByVal b() As Byte, ByVal count As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To count - 1
            c = c Xor b(i)
            For j = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

End Class
