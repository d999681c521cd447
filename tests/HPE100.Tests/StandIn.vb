Imports System.IO

''' <summary>
''' 测试中的模块替身（stubs/start-standin.sh），和连接它的主窗口
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Dir As String
    Public ReadOnly Port As String
    Public ReadOnly UsbDev As String

    ''' <summary>
    ''' The repository root comes from HPE_REPO. When it is unset this is Nothing and Path.Combine
    ''' in Script throws.
    ''' </summary>
    Public Shared ReadOnly Property Repo As String
        Get
            Return Environment.GetEnvironmentVariable("HPE_REPO")
        End Get
    End Property

    Public Sub New(ParamArray args() As String)
        Dir = Path.Combine(Path.GetTempPath(), "hpe-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim out = Script(String.Join(" ", args))
        Port = Path.Combine(Dir, "ttyProgram")
        UsbDev = Path.Combine(Dir, "ttyUsbProgram")
        ' The script's combined output must contain PORT=; otherwise construction fails with that
        ' output in the message.
        If Not out.Contains("PORT=") Then Throw New InvalidOperationException("stand-in did not start: " & out)
    End Sub

    Private Function Script(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("bash", Path.Combine(Repo, "stubs", "start-standin.sh") & " " & args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("HPE_DIR") = Dir
        ' LD_PRELOAD is removed from the child's environment before bash starts.
        psi.EnvironmentVariables.Remove("LD_PRELOAD")
        Using p = Process.Start(psi)
            ' Standard output is read to its end before standard error. Both streams go back to
            ' the caller as one string.
            Dim o = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' 替身的日志：每次写入、线圈命令、boot 步骤一行
    ''' </summary>
    Public Function Log() As String
        Using fs As New FileStream(Path.Combine(Dir, "standin.log"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Return New StreamReader(fs).ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' 在主窗口选端口并连接（与用户操作相同）
    ''' </summary>
    Public Function Connect(Optional ByVal port As String = Nothing) As Frm_Shell
        Dim sh = Shell()
        ' Disconnecting first lets Connect start from any earlier state. The port, 9600 baud and
        ' the first stop and parity entries are then picked.
        Disconnect()
        sh.ComboPort.Text = If(port, Me.Port)
        sh.ComboBaud.SelectedItem = "9600"
        sh.ComboStop.SelectedIndex = 0
        sh.ComboParity.SelectedIndex = 0
        sh.ButtonConnect.PerformClick()
        '连接后的第一个循环先清除命令标志，再对时
        If Common.ComCmd.isOpen Then PumpUntil(Function() Common.CommOk)
        Return sh
    End Function

    Public Shared Sub Disconnect()
        Shell().ButtonDisconnect.PerformClick()
        ' Both module addresses go back to 1 so each test starts at the same address.
        Common.ModAddr = 1
        Common.Def_ModAddr = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Disconnect()
        Script("stop")
    End Sub

End Class

Public Module Waits
    ''' <summary>
    ''' 让主窗口的循环运行，直到条件成立或超时
    ''' </summary>
    Public Function PumpUntil(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim t = Date.Now.AddMilliseconds(ms)
        Do
            ' The condition is tested before each DoEvents, so a condition already true returns at
            ' once. Each pass sleeps 5 ms.
            If cond() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < t
        ' One last test after the deadline, so a condition met during the final sleep still
        ' counts.
        Return cond()
    End Function
End Module
