Imports HPE100_8

''' <summary>
''' USB 连接：经 HID 设备文件读写（替身的报告 pty）
''' </summary>
<Collection("UI")>
Public Class UsbTests

    <Fact>
    Public Sub ReadWriteData_OverUsb_ReadsAndWrites()
        Using m As New StandIn()
            Shell() '主窗口打开时从设置读 USBDevice
            ' The device path is set after Shell() so that the value loaded from settings does not
            ' replace it.
            Common.USBDevice = m.UsbDev
            m.Connect("USB").Timer1.Stop() '主循环停下，直接调用 ReadWriteData
            Assert.True(Common.USB_Com)
            '100 个寄存器：93 + 7 两帧，第一帧应答 191 字节 = 3 个报告
            Assert.True(Common_HPE100_8.ReadWriteData(1, 3, 2300, 100))
            Assert.Equal({1, 3500, 3650}, Define_HPE100_8.InData.Take(3).Select(Function(v) CInt(v)))
            Assert.Equal(5, CInt(Define_HPE100_8.InData(72)))
            ' Function 6 writes 3520 to register 2301. A one-register read then brings it back
            ' into InData(0).
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, 2301, 3520))
            Assert.True(Common_HPE100_8.ReadWriteData(1, 3, 2301, 1))
            Assert.Equal(3520, CInt(Define_HPE100_8.InData(0)))
            '断开连接时关闭设备文件
            Dim pts = Run("readlink", "-f " & m.UsbDev)
            Assert.Contains(pts, Run("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd"))
            StandIn.Disconnect()
            Assert.DoesNotContain(pts, Run("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd"))
        End Using
    End Sub

    ''' <summary>
    ''' Runs a command and returns its trimmed standard output.
    ''' </summary>
    Private Shared Function Run(ByVal cmd As String, ByVal args As String) As String
        Using p = Process.Start(New ProcessStartInfo(cmd, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    <Fact>
    Public Sub ReadWriteData_MissingUsbDevice_FailsAtOnce()
        Dim sh = Shell()
        Common.USBDevice = "/nonexistent/hidraw9"
        Try
            StandIn.Disconnect()
            sh.ComboPort.Text = "USB"
            ' Connecting to USB with a device path that does not exist. The timer is stopped so
            ' only the direct call below runs.
            sh.ButtonConnect.PerformClick()
            sh.Timer1.Stop()
            Dim t = Stopwatch.StartNew()
            Assert.False(Common_HPE100_8.ReadWriteData(1, 3, 2300, 10))
            ' The failure must come back within a second instead of waiting for a timeout.
            Assert.InRange(t.ElapsedMilliseconds, 0, 1000)
        Finally
            StandIn.Disconnect()
        End Try
    End Sub

End Class
