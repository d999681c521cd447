' Stand-in for the battery module (HPE100_8) that the configuration tool talks to; not the product.
' It answers the tool's Modbus RTU requests on its end of a socat pty pair and, when a second pty is
' given, serves the first module as 64-byte USB HID reports there. Replies come from ModuleState tables.
' Usage: mono ModuleStandIn.exe SERIAL_PTY [USB_PTY] [--addr 1,2,3] [--password 318] [--firmware FILE] [--state N]
' (--state: 充放电状态, live value 7; 1 = standby, the default)
Imports System.Collections.Generic
Imports System.IO
Imports System.Threading

Module Program
    ReadOnly Gate As New Object()
    ReadOnly Modules As New Dictionary(Of Byte, ModuleState)
    Dim UsbModule As ModuleState

    Function Main(args() As String) As Integer
        Dim paths As New List(Of String)
        Dim addrs As New List(Of Byte)
        Dim password As UShort = 318
        Dim firmware As String = Nothing
        Dim state As Integer = -1
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--addr"
                    i += 1
                    For Each s In args(i).Split(","c)
                        addrs.Add(CByte(s))
                    Next
                Case "--password"
                    i += 1
                    password = CUShort(args(i))
                Case "--firmware"
                    i += 1
                    firmware = args(i)
                Case "--state"
                    i += 1
                    state = CInt(args(i))
                Case Else
                    paths.Add(args(i))
            End Select
            i += 1
        End While
        If paths.Count < 1 OrElse paths.Count > 2 Then
            Console.Error.WriteLine("usage: ModuleStandIn.exe SERIAL_PTY [USB_PTY] [--addr 1,2,3] [--password N] [--firmware FILE]")
            Return 2
        End If
        If addrs.Count = 0 Then addrs.Add(1)
        For Each a In addrs
            Modules(a) = New ModuleState(a, password, firmware)
            If state >= 0 Then Modules(a).Write(130 + 7, CUShort(state))
        Next
        UsbModule = Modules(addrs(0))

        Dim serialIn As New FileStream(paths(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim serialOut As New FileStream(paths(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim workers As New List(Of Thread) From {New Thread(Sub() Serve(serialIn, serialOut, False))}
        If paths.Count = 2 Then
            Dim usbIn As New FileStream(paths(1), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim usbOut As New FileStream(paths(1), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
            workers.Add(New Thread(Sub() Serve(usbIn, usbOut, True)))
        End If
        For Each w In workers
            w.Start()
        Next
        Console.WriteLine("ready: serial " & paths(0) & If(paths.Count = 2, ", usb " & paths(1), "") &
                          ", addresses " & String.Join(",", addrs) & ", password " & password)
        For Each w In workers
            w.Join()
        Next
        Return 1
    End Function

    ''' <summary>Reads requests off one pty and writes the replies. Serial: frames back to back; a pause of
    ''' over 100 ms, an unknown function or a CRC mismatch throws away what is buffered. USB: 64-byte reports,
    ''' the frame at the start of each, replies padded to whole reports.</summary>
    Sub Serve(input As Stream, output As Stream, usb As Boolean)
        Dim pending As New List(Of Byte)
        Dim buf(8191) As Byte
        Dim last = DateTime.UtcNow
        Try
            Do
                Dim n = input.Read(buf, 0, buf.Length)
                If n <= 0 Then
                    Thread.Sleep(20)
                    Continue Do
                End If
                If (DateTime.UtcNow - last).TotalMilliseconds > 100 Then pending.Clear()
                last = DateTime.UtcNow
                For k = 0 To n - 1
                    pending.Add(buf(k))
                Next
                Do
                    Dim frame() As Byte
                    If usb Then
                        If pending.Count < 64 Then Exit Do
                        Dim report = pending.GetRange(0, 64)
                        pending.RemoveRange(0, 64)
                        Dim len = FrameLength(report)
                        If len <= 0 OrElse len > 64 Then Continue Do
                        frame = report.GetRange(0, len).ToArray()
                    Else
                        Dim len = FrameLength(pending)
                        If len < 0 Then pending.Clear()
                        If len <= 0 OrElse pending.Count < len Then Exit Do
                        frame = pending.GetRange(0, len).ToArray()
                        pending.RemoveRange(0, len)
                    End If
                    If Crc(frame, frame.Length - 2) <> (frame(frame.Length - 2) Or CInt(frame(frame.Length - 1)) << 8) Then
                        Console.WriteLine("bad CRC, dropped: " & BitConverter.ToString(frame))
                        pending.Clear()
                        Exit Do
                    End If
                    Dim reply = Handle(frame, usb)
                    If reply Is Nothing Then Continue Do
                    If usb Then Array.Resize(reply, ((reply.Length + 63) \ 64) * 64)
                    output.Write(reply, 0, reply.Length)
                    output.Flush()
                Loop
            Loop
        Catch ex As Exception
            Console.WriteLine("pty closed: " & ex.Message)
            Environment.Exit(1)
        End Try
    End Sub

    ''' <summary>Length of the request at the start of b: 0 = need more bytes, -1 = not a known request.</summary>
    Function FrameLength(b As List(Of Byte)) As Integer
        If b.Count < 2 Then Return 0
        Select Case b(1)
            Case 3, 4, 5, 6 : Return 8
            Case 9 : Return 10
            Case 10
                If b.Count < 7 Then Return 0
                Return If(b(6) <= 48, 9 + b(6), -1)
            Case Else : Return -1
        End Select
    End Function

    ''' <summary>Picks the table(s) and returns the reply with its first byte and CRC set, or Nothing.
    ''' USB requests go to the first address (their first byte is a sequence number, carried back);
    ''' address 0 with function 5 or 6 is a broadcast write, applied to every table and echoed.</summary>
    Function Handle(frame() As Byte, usb As Boolean) As Byte()
        Dim targets As New List(Of ModuleState)
        If usb Then
            targets.Add(UsbModule)
        ElseIf frame(0) = 0 AndAlso (frame(1) = 5 OrElse frame(1) = 6) Then
            targets.AddRange(Modules.Values)
        ElseIf Modules.ContainsKey(frame(0)) Then
            targets.Add(Modules(frame(0)))
        End If
        Dim reply() As Byte = Nothing
        SyncLock Gate
            For Each m In targets
                reply = m.Handle(frame)
            Next
        End SyncLock
        If reply Is Nothing Then Return Nothing
        reply(0) = frame(0)
        Dim c = Crc(reply, reply.Length - 2)
        reply(reply.Length - 2) = CByte(c And &HFF)
        reply(reply.Length - 1) = CByte(c >> 8)
        Return reply
    End Function

    ''' <summary>Modbus CRC-16: init FFFF, reflected polynomial A001; sent low byte first.</summary>
    Function Crc(b() As Byte, count As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To count - 1
            c = c Xor b(i)
            For j = 1 To 8
                c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function
End Module
