''' <summary>
''' USB 连接：经模块的 HID 设备文件（设置 USBDevice，Linux hidraw）收发 64 字节报告。
''' 第一次使用时打开；读写失败或断开连接时关闭，下次使用再打开。
''' </summary>
Module USB_HID_HPE100_8
    Private Const 报告长度 As Integer = 64
    ''' <summary>
    ''' These are the Linux flag and errno values used with open and read.
    ''' </summary>
    Private Const O_RDWR As Integer = 2, O_NONBLOCK As Integer = &H800, EAGAIN As Integer = 11
    ''' <summary>
    ''' -1 means closed, and 打开 reopens the device on the next call.
    ''' </summary>
    Private fd As Integer = -1
    Private 已收 As New List(Of Byte) '已收到、还未取走的报告

    ''' <summary>
    ''' Visual Basic Declare statements set SetLastError, which lets ReadReport check errno through
    ''' GetLastWin32Error.
    ''' </summary>
    Private Declare Function sys_open Lib "libc" Alias "open" (ByVal path As String, ByVal flags As Integer) As Integer
    Private Declare Function sys_read Lib "libc" Alias "read" (ByVal fd As Integer, ByVal buf() As Byte, ByVal count As IntPtr) As IntPtr
    Private Declare Function sys_write Lib "libc" Alias "write" (ByVal fd As Integer, ByVal buf() As Byte, ByVal count As IntPtr) As IntPtr
    Private Declare Function sys_close Lib "libc" Alias "close" (ByVal fd As Integer) As Integer

    Private Function 打开() As Boolean
        ' A closed link always drops the device and fails the call.
        If Not Common.ComCmd.isOpen Then 关闭() : Return False
        If fd < 0 Then
            fd = sys_open(Common.USBDevice, O_RDWR Or O_NONBLOCK) '读不阻塞
            ' The close handler is added only on a successful open and removed in 关闭, so it is
            ' never registered twice.
            If fd >= 0 Then AddHandler Common.Ev_LinkClosed, AddressOf 关闭
        End If
        Return fd >= 0
    End Function

    Private Sub 关闭()
        RemoveHandler Common.Ev_LinkClosed, AddressOf 关闭
        If fd >= 0 Then sys_close(fd)
        fd = -1
        已收.Clear()
    End Sub

    ''' <summary>
    ''' 发送一帧：放在一个 64 字节报告的开头，其余为 0。返回写出的字节数，失败为 0
    ''' </summary>
    Public Function WriteReport(ByVal data() As Byte) As Integer
        If Not 打开() Then Return 0
        Dim report(报告长度 - 1) As Byte
        ' data must fit in one report; a longer frame makes Array.Copy throw.
        Array.Copy(data, report, data.Length)
        已收.Clear() '同串口发送前清接收缓冲
        Dim n As Integer = sys_write(fd, report, New IntPtr(报告长度)).ToInt32
        ' A short or failed write closes the device, so the next call reopens it.
        If n <> 报告长度 Then 关闭() : Return 0
        Return n
    End Function

    ''' <summary>
    ''' 不阻塞：应答的报告（data.Length 字节占 ceil(len/64) 个报告）收齐后，把开头 data.Length 字节
    ''' 复制到 data 并返回 True，否则返回 False
    ''' </summary>
    Public Function ReadReport(ByVal data() As Byte) As Boolean
        If Not 打开() Then Return False
        Dim buf(报告长度 - 1) As Byte
        ' Non-blocking reads drain every waiting report. EAGAIN means none are left, while 0 or
        ' any other error counts as the device being gone.
        Do '一次读一个报告，读到没有为止
            Dim n As Integer = sys_read(fd, buf, New IntPtr(报告长度)).ToInt32
            If n > 0 Then
                已收.AddRange(buf.Take(n))
            ElseIf n < 0 AndAlso Runtime.InteropServices.Marshal.GetLastWin32Error = EAGAIN Then
                Exit Do
            Else '设备已拔出或关闭
                关闭()
                Return False
            End If
        Loop
        ' Whole reports are consumed: a 70-byte reply needs 2 reports, or 128 bytes, of which 70
        ' are copied and the padding is dropped.
        Dim 报告字节 As Integer = ((data.Length + 报告长度 - 1) \ 报告长度) * 报告长度
        ' If too little has arrived yet, the bytes stay buffered for the next call.
        If 已收.Count < 报告字节 Then Return False
        已收.CopyTo(0, data, 0, data.Length)
        已收.RemoveRange(0, 报告字节)
        Return True
    End Function
End Module
