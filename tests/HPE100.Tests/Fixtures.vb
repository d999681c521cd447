Imports System.IO
Imports System.Reflection

''' <summary>
''' 测试用的公共部分：主窗口（程序本身的启动方式）、模块替身、消息框的自动关闭
''' </summary>
Public Module Fixtures

    ''' <summary>
    ''' The single Frm_Shell is created lazily by Shell and cleared by CloseShell.
    ''' </summary>
    Private shellForm As Frm_Shell
    ''' <summary>
    ''' Message box texts are stored in the order MsgTimer_Tick closes the boxes. Tests clear the
    ''' list just before the action they check.
    ''' </summary>
    Public Messages As New List(Of String)
    ''' <summary>
    ''' Shell starts this Windows Forms timer and CloseShell stops it. It only ticks while the
    ''' message loop is pumped, for example by Pump.
    ''' </summary>
    Private WithEvents MsgTimer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' 密码框出现时输入的密码（Nothing 为取消）
    ''' </summary>
    Public PasswordAnswer As String = Nothing
    ''' <summary>
    ''' This remembers the InPW dialog that was already given PasswordAnswer. If that same dialog is
    ''' still open on a later tick, for example after a wrong password, it is cancelled rather than
    ''' answered again.
    ''' </summary>
    Private answered As Form

    ''' <summary>
    ''' 程序的主窗口，和程序启动时一样用 HPE100_8 创建（整个测试过程只有一个）
    ''' </summary>
    Public Function Shell() As Frm_Shell
        If shellForm Is Nothing Then
            shellForm = New Frm_Shell(New HPE100_8.HPE100_8("HPE100"))
            shellForm.Show()
            MsgTimer.Start()
            ' Pumping for 300 ms lets the new shell finish showing before tests use it.
            Pump(300)
        End If
        Return shellForm
    End Function

    Public Sub CloseShell()
        If shellForm Is Nothing Then Exit Sub
        MsgTimer.Stop()
        shellForm.Close()
        shellForm.Dispose()
        ' Resetting the field means a later Shell call builds a new main window instead of
        ' returning a disposed one.
        shellForm = Nothing
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        ' The loop always runs at least once. Sleeping 5 ms between DoEvents calls keeps it from
        ' spinning while timers and posted invokes run on this thread.
        Dim t = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < t
    End Sub

    ''' <summary>
    ''' 打开树中某个键的页面（与点击树节点相同）
    ''' </summary>
    Public Function OpenPage(ByVal key As String) As Form
        Shell()
        ' A bare TreeNode whose Name is the key is enough for TreeViewEvents to choose the page.
        ' The page shown becomes Common.fr, which is returned after 100 ms of pumping.
        Dim node = New TreeNode(key) With {.Name = key}
        CurrentContr.TreeViewEvents(New TreeViewEventArgs(node))
        Pump(100)
        Return Common.fr
    End Function

    ''' <summary>
    ''' 程序提示信息的当前语言文字
    ''' </summary>
    Friend Function Txt(ByVal t As HPE100_8.ParaSet_HPE100_8.info_Text) As String
        Return HPE100_8.Common_HPE100_8.Info(t)
    End Function

    ''' <summary>
    ''' 调用页面的私有事件处理程序（控件隐藏或只在鼠标事件中触发时）
    ''' </summary>
    Public Sub CallHandler(ByVal f As Form, ByVal name As String)
        ' The form is passed as the sender. A name with no private instance method makes GetMethod
        ' return Nothing, and the Invoke call then throws.
        f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, EventArgs.Empty})
    End Sub

    Public Function Field(Of T)(ByVal obj As Object, ByVal name As String) As T
        ' IgnoreCase lets callers match field names without regard to case. If no field matches,
        ' GetValue is called on Nothing and throws.
        Return CType(obj.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.IgnoreCase).GetValue(obj), T)
    End Function

    ''' <summary>
    ''' 关闭程序弹出的消息框并记下文字；密码框按 PasswordAnswer 回答
    ''' </summary>
    Private Sub MsgTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MsgTimer.Tick
        ' ToList copies OpenForms, so closing a form inside the loop does not change the
        ' collection being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' The private msgbox_text field is used when it exists; otherwise the form's
                ' caption is recorded.
                Messages.Add(If(fi IsNot Nothing, CStr(fi.GetValue(f)), f.Text))
                f.Close()
            ElseIf TypeOf f Is HPE100_8.InPW AndAlso f.Visible Then
                Dim pw = CType(f, HPE100_8.InPW)
                '按钮在计时器事件之外点击：其中的消息框要靠计时器关闭
                If PasswordAnswer Is Nothing Or answered Is pw Then
                    ' BeginInvoke posts the click to run after this tick returns. That way a
                    ' message box raised by the click can be closed by a later tick instead of
                    ' blocking inside this one.
                    pw.BeginInvoke(New Action(AddressOf pw.Cancel_Button.PerformClick))
                Else
                    answered = pw
                    pw.TextBox1.Text = PasswordAnswer
                    pw.BeginInvoke(New Action(AddressOf pw.OK_Button.PerformClick))
                End If
            End If
        Next
    End Sub

    Public Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

End Module

''' <summary>
''' 所有界面测试同属一个集合；结束时关闭主窗口（否则 Mono 在卸载时的终结器里释放控件会崩溃）
''' </summary>
<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiFixture)
End Class

Public Class UiFixture
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the collection fixture once after all tests in "UI", so the shell is
        ' closed a single time at the end.
        CloseShell()
    End Sub
End Class
