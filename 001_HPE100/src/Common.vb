' Shared helpers for a desktop tool that talks to a device over a serial or USB port using Modbus
' RTU style frames, plus formatting, language and UI utilities. ReadWriteData builds each 8-byte
' request, signs it with Calc_CRC/ShiftR through the shared CRCH/CRCL pair, waits for the reply
' with help from Tmr_Rxd, and unpacks register words into the shared InData array. ReadMoudleInfo
' relies on that path to read the identification block, then parses ModuleData and checks the
' device's required host version against the application's own version. The remaining functions
' convert raw 16-bit register values into signed numbers, scaled text and durations, and pick
' strings by the current language.
Option Compare Text

Imports System.Xml

Partial Public Class Common


    Public Shared writePicFunc As Boolean = False
    ''' <summary>
    ''' While True, ReadMoudleInfo may show the "host version too low" message; it is cleared once
    ''' the message has been shown and set again after any failed identification read, so the
    ''' message appears once per connection.
    ''' </summary>
    Public Shared tipProductVerLow As Boolean = True
    ''' <summary>
    ''' Set by the Tmr_Rxd Elapsed handler and polled by ReadWriteData as its reply timeout; it must
    ''' be cleared before the timer is enabled.
    ''' </summary>
    Public Shared Tmr_Rxd_Flag As Boolean

    ''' <summary>
    ''' Returns the trimmed text of the first ConName element anywhere in the XML file. A missing
    ''' file, bad XML or a document without ConName (node is Nothing, so InnerText throws) all end
    ''' in the localized error box and a Nothing result.
    ''' </summary>
    Public Shared Function LoadConfigsName(ByVal FileName As String) As String

        Dim xmlDocument As XmlDocument

        Dim temp As Integer
        Dim node As XmlNode
        Dim ConGroupName As String
        LoadConfigsName = Nothing

        temp = 0
        xmlDocument = New XmlDocument()
        ' With no resolver, external DTDs or entities named in the file are not fetched during
        ' Load.
        xmlDocument.XmlResolver = Nothing

        Try
            xmlDocument.Load(FileName)

            node = xmlDocument.SelectSingleNode("//ConName")
            ConGroupName = Trim(node.InnerText)
            LoadConfigsName = ConGroupName

        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.打开文件时出错), vbExclamation, Info(ParaSet.info_Text.提示)) '打开文件时出错
            Exit Function
        Finally
            xmlDocument = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Communication failure has value 0, so a default-initialized variable of this type reads as a
    ''' failure.
    ''' </summary>
    Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum
    ''' <summary>
    ''' Unlike ReadPWResult, failure is 4 here, so a zero value means both remote adjust and remote
    ''' control are enabled.
    ''' </summary>
    Enum ReadRCCResult
        遥调遥控使能 = 0
        遥控不使能 = 1
        遥调不使能 = 2
        遥调遥控不使能 = 3
        通讯失败 = 4
    End Enum



    ''' <summary>
    ''' Sends one request (address, function code, start register, count or value, CRC), waits for a
    ''' reply of exactly ByteNum bytes, checks its CRC and unpacks it as big-endian words into
    ''' InData starting at index InfoAddr. Reads with function 3 or 4 that exceed the per-frame
    ''' limit are split into chunks, each stored after the last. ByteNum = 0 means the expected
    ''' reply length is derived from the function code. The result is True only if the final
    ''' exchange passed its CRC; ComData_Err receives the opposite.
    ''' </summary>
    Public Shared Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, _
                             Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        Dim CurrentBarValue As Integer
        Dim ComData() As Byte
        Dim AllMaxDataLeng As UInt16
        Dim InfoAddr As UInt16
        Dim AllEncoding As UInt16
        Dim MaxDataLeng As UInt16
        Dim AllDataLeng As UInt16
        Dim readWite As Boolean
        Dim ReTryNum As Int16
        Dim DataStart As Byte
        Dim i As UInt16
        Dim Begintime As Long
        Dim endtime As DateTime

        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & " ReadWriteData功能码" & CStr(FunNum) & "起始地址" & vbTab & CStr(StartAddr) & "长度" & CStr(DataLeng), False)

        InfoAddr = 0
        AllEncoding = 0
        DataStart = 3

        AllDataLeng = DataLeng

        ' Any runtime error, such as a closed port or a write timeout, jumps to L1 and is reported
        ' as a failure through readWite.
        On Error GoTo L1 '错误处理
        Com_Hold = True

        ' A connection probe gets one attempt, normal traffic three. The counter is set once for
        ' the whole call, so attempts used up by an earlier chunk are not restored for later
        ' chunks.
        If TestConnect Then
            ReTryNum = 1
        Else
            ReTryNum = 3
        End If
        Do
            ' Over USB, the address byte is replaced by a rolling counter that runs 1..255 and
            ' wraps from 255 back to 1. It advances once per chunk, not per retry, because retries
            ' re-enter at the label below.
            If USB_Com Then
                MaxDataLeng = 93
                If YzCode = &HFF Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                MaxDataLeng = 120
            End If


            ' Only functions 3 and 4 are chunked. Example over serial with DataLeng 200: the first
            ' pass requests 120 registers; the second pass, with DataLeng reduced to 80, requests
            ' 80.
            If (DataLeng > MaxDataLeng) And (FunNum = 3 Or FunNum = 4) Then
                AllMaxDataLeng = MaxDataLeng
            Else
                AllMaxDataLeng = DataLeng
            End If
            If ComCmd.ReadEventLog Then
                If CurrentBarValue < 90 Then
                    CurrentBarValue += 7
                Else
                    CurrentBarValue = 96
                End If
            Else
                If BarValueStart >= 0 And BarValueEnd <= 100 Then
                    CurrentBarValue = (BarValueEnd - BarValueStart) * InfoAddr / AllDataLeng + BarValueStart
                End If
            End If
            Do '串口通讯失败时的重传
' Retries jump back here, so they resend the same chunk with the same address byte.
RepeatReadWriteData:
                If ReTryNum < 3 Then

                    debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & CStr(ReTryNum), False)
                End If

                readWite = False

                If Com_Err Then GoTo L1

                ' Function 6 always recomputes the reply length, so any ByteNum passed by the
                ' caller is ignored.
                If FunNum = 6 Then ByteNum = 0

                ' The reply is header plus data plus a 2-byte CRC. For function 1 (bit reads), 20
                ' bits need 3 data bytes, giving ByteNum 8. For function 3/4, 120 registers give
                ' 120*2+5 = 245. Functions 5/6 echo an 8-byte frame whose value sits in bytes 4-5.
                ' Any other code with ByteNum 0 leaves it 0, and the call returns False right
                ' after sending.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        If AllMaxDataLeng <= 8 Then
                            ByteNum = 6
                        Else
                            If (AllMaxDataLeng > 8) And (AllMaxDataLeng <= 16) Then
                                ByteNum = 7
                            Else
                                ByteNum = (AllMaxDataLeng \ 8) + IIf(AllMaxDataLeng Mod 8 <> 0, 1, 0) + 5
                            End If
                        End If
                        AllEncoding = ByteNum - 5
                        DataStart = 3
                    Else
                        If (FunNum = 3) Or (FunNum = 4) Then
                            ByteNum = AllMaxDataLeng * 2 + 5
                            AllEncoding = ByteNum - 5
                            DataStart = 3
                        Else
                            If FunNum = 5 Then
                                ByteNum = 8
                                AllEncoding = ByteNum - 6
                                DataStart = 4
                            Else
                                If FunNum = 6 Then
                                    ByteNum = 8
                                    AllEncoding = ByteNum - 6
                                    DataStart = 4
                                End If
                            End If
                        End If
                    End If
                Else
                    ' With a caller-supplied length, function 12 replies with a 2-byte header
                    ' (address, function) and others with a 3-byte one (address, function, byte
                    ' count).
                    If FunNum = 12 Then
                        AllEncoding = ByteNum - 4
                        DataStart = 2
                    Else
                        AllEncoding = ByteNum - 5
                        DataStart = 3
                    End If
                End If
                ReDim ComData(7)
                ComData(0) = Addr
                ComData(1) = FunNum
                ' Addition binds tighter than the shift, so this is the high byte of the chunk
                ' start; for example, 9950 (0x26DE) is sent as 0x26, 0xDE.
                ComData(2) = StartAddr + InfoAddr >> 8
                ComData(3) = (StartAddr + InfoAddr) And &HFF
                ' For functions 5 and 6 this field carries the value to write, because DataLeng is
                ' passed through unchanged.
                ComData(4) = AllMaxDataLeng >> 8
                ComData(5) = AllMaxDataLeng And &HFF
                ' The CRC runs over the first six bytes from an FFFF start and is sent low byte
                ' first.
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(ComData(0))
                Calc_CRC(ComData(1))
                Calc_CRC(ComData(2))
                Calc_CRC(ComData(3))
                Calc_CRC(ComData(4))
                Calc_CRC(ComData(5))
                ComData(6) = CRCL
                ComData(7) = CRCH
                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(ComData), False)
                debugPrint("发送波特率" & COM.BaudRate, False)
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 2000
                ' Stale bytes are dropped so that only this reply is counted in BytesToRead.
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(ComData, 0, 8) '发送读取指令
                If ByteNum = 0 Then Exit Function
                ReDim ComData(0 To ByteNum - 1)


                ' Busy-waits 1,100,000 ticks (110 ms) while pumping UI messages. The 2110 ms
                ' timer, already running, then bounds the wait for the full reply.
                endtime = Now()
                Begintime = endtime.Ticks
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2110
                Tmr_Rxd.Enabled = True
                Do
                    endtime = Now()
                    If endtime.Ticks - Begintime > 1100000 Then
                        Exit Do
                    End If
                    Application.DoEvents()
                Loop

                ' Exits only when exactly ByteNum bytes are waiting. A longer or shorter reply
                ' runs until the timer fires and is treated as no reply.
                Do While (Not Tmr_Rxd_Flag)
                    If COM.BytesToRead = ByteNum Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False

                If COM.BytesToRead = ByteNum Then
                    COM.Read(ComData, 0, ByteNum)
                Else
                    ReTryNum = ReTryNum - 1
                    debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "数据失败Com口没有回数据", False)
                    If ReTryNum > 0 Then
                        GoTo RepeatReadWriteData
                    Else
                        GoTo L1
                    End If
                End If

                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(ComData), False)

                If ReTryNum < 3 Then
                    debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData的ReTryNum值是" & CStr(ReTryNum), False)
                End If

                ' The CRC is recomputed over everything except the last two bytes and must match
                ' them in low/high order.
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To ByteNum - 3
                    Calc_CRC(ComData(i))
                Next i

                ' InData is resized before the CRC check so it holds this chunk's words at
                ' InfoAddr onward; each word is high byte first, so 0x01, 0x2C becomes 300.
                If AllEncoding > 1 Then
                    ReDim Preserve InData(0 To AllEncoding / 2 - 1 + InfoAddr)

                    If (ComData(ByteNum - 2) = CRCL) And (ComData(ByteNum - 1) = CRCH) Then
                        For i = 0 To AllEncoding - 1 Step 2
                            InData(i / 2 + InfoAddr) = ComData(i + DataStart)
                            InData(i / 2 + InfoAddr) = (InData(i / 2 + InfoAddr) << 8) + ComData(i + DataStart + 1)
                        Next i
                        readWite = True
                    End If
                Else
                    ' A single data byte (at most 8 bits read) is stored raw as InData(0).
                    If AllEncoding = 1 Then
                        ReDim Preserve InData(0 To 0)
                        If (ComData(ByteNum - 2) = CRCL) And (ComData(ByteNum - 1) = CRCH) Then
                            InData(0) = ComData(DataStart)
                            readWite = True
                        End If
                    End If
                End If
                If readWite Then
                    debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "校验成功", False)
                Else
                    debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString() & "校验失败#######################################################################################################################", False)
                End If

                ' A CRC mismatch uses the same retry budget as a missing reply.
                If readWite = False Then
                    ReTryNum = ReTryNum - 1
                    If ReTryNum > 0 Then
                        GoTo RepeatReadWriteData
                    Else
                        GoTo L1
                    End If
                End If

                Exit Do
            Loop

            ' Advances to the next chunk. ByteNum is reset so the next reply length is recomputed
            ' for the remaining count, for example InfoAddr 120 and DataLeng 80 after a
            ' 200-register serial read.
            If (DataLeng > MaxDataLeng) And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                InfoAddr = InfoAddr + MaxDataLeng
                DataLeng = DataLeng - MaxDataLeng
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop

' Single exit for both success and failure: it publishes the error flag and releases Com_Hold,
' which was set at the start of the call.
L1:
        If readWite = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        Return readWite
    End Function

    ''' <summary>
    ''' One step of CRC-16 with reflected polynomial 0xA001, kept as two bytes. Each of the 8 bit
    ''' steps shifts the 16-bit value right and, if the bit shifted out was 1, XORs in A0 (high) and
    ''' 01 (low). Callers must set CRCH and CRCL to FF before the first byte.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer

        CRCL = CRCL Xor Va

        For i = 0 To 7
            If (CRCL And &H1) = &H1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, carrying bit 0 of VH into bit 7 of VL; for
    ''' example, VH=01, VL=00 gives VH=00, VL=80.
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub


    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread, so the handler only sets a
    ''' flag for the polling loop to see.
    ''' </summary>
    Public Shared WithEvents Tmr_Rxd As New Timers.Timer
    Public Shared Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        ' Disabling the timer makes it fire once per enable.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False

    End Sub

    ''' <summary>
    ''' Reinterprets the unsigned bits as two's complement: 4294967295 gives -1 and 2147483648 gives
    ''' -2147483648.
    ''' </summary>
    Public Shared Function Cint32(ByVal Data As UInt32) As Integer
        If Data >= 2147483648.0# Then
            Return Data - 4294967296.0#
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' 65535 gives -1 and 32768 gives -32768; Cuint16 below is the reverse mapping.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Return Data - 65536
        Else
            Return Data
        End If
    End Function

    Public Shared Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    ''' <summary>
    ''' 小数点位数计算
    ''' </summary>
    Public Shared Function Calc_Current(ByVal Data As UInt16) As String
        ' Bit 15 selects the scale: clear means hundredths (1234 gives "12.34"); set means the low
        ' 15 bits in tenths (33002 = 0x8000+1234 gives "123.4").
        If Data < 32768 Then
            Return Format(Data / 100, "0.00")
        Else
            Return Format(CInt(Data And 32767) / 10.0#, "0.0")
        End If
    End Function
    Public Shared Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        ' Mod binds before the shift and And after it, so this tests bit (D Mod 16); for example,
        ' Data 4 with D 2 gives True.
        Return IIf(CInt(Data >> D Mod 16 And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' 0..999 shows two decimals ("9.99"), 1000..9999 one decimal (1234 gives "12.3"), and larger
    ''' values drop the fraction (12345 gives "123").
    ''' </summary>
    Public Shared Function Calc_Point(ByVal Data As UInt16) As String
        If Data <= 999 Then
            Return Format(Data / 100, "0.00")
        End If
        If Data <= 9999 Then
            Return Format(Data / 100, "0.0")
        End If
        If Data <= 99999 Then
            Return Data \ 100
        End If
        Return "--"
    End Function
    Public Shared Function DisplayTime_min(mins As Integer) As String
        ' Zero parts are left out and each part carries a trailing space, so 1565 gives "1d 2h
        ' 5min " and 60 gives "1h ". A negative input yields an empty string.
        If mins = 0 Then Return "0min"
        Dim minutes = mins Mod 60
        Dim hours = mins \ 60 Mod 24
        Dim days = mins \ 1440 '1天=60*24=1440min

        DisplayTime_min = ""
        If days > 0 Then DisplayTime_min = days & "d "
        If hours > 0 Then DisplayTime_min += hours & "h "
        If minutes > 0 Then DisplayTime_min &= minutes & "min "
    End Function
    Public Shared Function DisplayTime_sec(secs As Integer) As String
        ' Same layout at second resolution: 3661 gives "1h 1min 1s ".
        If secs = 0 Then Return "0s"
        Dim seconds = secs Mod 60
        Dim minutes = secs \ 60 Mod 60
        Dim hours = secs \ 3600 Mod 24
        Dim days = secs \ 86400 '1天=60*60*24=86400sec

        DisplayTime_sec = ""
        If days > 0 Then DisplayTime_sec = days & "d "
        If hours > 0 Then DisplayTime_sec += hours & "h "
        If minutes > 0 Then DisplayTime_sec &= minutes & "min "
        If seconds > 0 Then DisplayTime_sec &= seconds & "s "
    End Function
    Public Shared Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' Only the Chinese array's length is checked; the TW and English arrays are assumed to be
        ' at least as long.
        If Index > Str_C.Length - 1 Then
            Return "******"
        End If

        ' Simplified and traditional Chinese have their own arrays; every other language falls
        ' back to English.
        If NorleNix.Common.Language = _Language.Chinese Then
            Return Str_C(Index)
        ElseIf NorleNix.Common.Language = _Language.ChineseTW Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function


    ''' <summary>
    ''' Widens the drop-down to fit the widest item text, adding the scroll bar width when there are
    ''' more items than MaxDropDownItems, so the list will scroll. It never narrows below the
    ''' current width. On an error, such as an item that cannot be converted, it keeps the widest
    ''' width found so far.
    ''' </summary>
    Public Shared Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim MaxWidth As Short = Com.DropDownWidth
        Dim Width As Int16 = 0
        Dim item As Object
        Dim f As Drawing.Font = Com.Font
        Dim g As Drawing.Graphics = Com.CreateGraphics()
        Dim VerticalScrollBarWidth As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each item In Com.Items
                Dim s As String = CStr(item)
                If Not s Is Nothing Then
                    Dim z As SizeF = g.MeasureString(s.ToString.Trim, f)
                    Width = CShort(z.Width + VerticalScrollBarWidth)
                    If MaxWidth < Width Then
                        MaxWidth = Width
                    End If
                End If
            Next
            Com.DropDownWidth = MaxWidth
        Catch
            Com.DropDownWidth = MaxWidth
        End Try
        g.Dispose()
    End Sub

    Public Shared Function ByteArray2HexString(ByVal data() As Byte) As String

        Dim aDigit As Byte
        Dim aStr As String = ""
        Dim aStr2 As String = ""


        ' Each byte becomes a space and two uppercase hex digits, so {0x01, 0xAB} gives " 01 AB";
        ' Nothing or an empty array gives "".
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each aDigit In data
                aStr2 = Hex(aDigit)
                If aStr2.Length = 1 Then
                    aStr2 = "0" + aStr2
                End If
                aStr &= " " & aStr2
            Next
        End If

        ByteArray2HexString = aStr
    End Function

    Public Shared Function ReadMoudleInfo() As Boolean
        Dim Tmpstr As String
        Dim i As Int16

        Dim compatibleVer As UInt32
        Dim productVersion As UInt32
        ReadMoudleInfo = False
        ' Reads the 40-register identification block at 9950 with function 3. On failure,
        ' TestConnect limits later calls to a single attempt, and the version message is re-armed.
        If ReadWriteData(ModAddr, 3, 9950, 40) = False Then
            TestConnect = True
            tipProductVerLow = True
            notMatchVerFlag = True
            Exit Function
        Else
            TestConnect = False
            ReadMoudleInfo = True
        End If
        ' After a successful read, InData has exactly 40 elements (indices 0..39), because
        ' ReadWriteData sized it for this request.
        InData.CopyTo(ModuleData, 0)

        '模块和控制器共有信息
        Tmpstr = ""
        ' Each register holds two characters, low byte first; registers 0-9 give a 20-character
        ' name and registers 10-14 a 10-character version text.
        For i = 0 To 9
            Tmpstr = Tmpstr & Chr(ModuleData(i) And &HFF)
            Tmpstr = Tmpstr & Chr(ModuleData(i) >> 8)
        Next
        ContrMonitorName = Trim(Tmpstr)
        MonitorName = ContrMonitorName

        Tmpstr = ""
        For i = 10 To 14
            Tmpstr = Tmpstr & Chr(ModuleData(i) And &HFF)
            Tmpstr = Tmpstr & Chr(ModuleData(i) >> 8)
        Next
        ContrMonitorSofVersion = Trim(Tmpstr)
        ' Register 39 equal to 0x5555 marks the boot state.
        IsBoot = IIf(ModuleData(39) = &H5555, True, False)
        ContrMonitorSubType = ModuleData(15)
        ' Registers 16 and 17 hold the four-part minimum host version; within each register the
        ' low byte is the earlier part.
        ContrCompatibleUpperSoftVer(1) = ModuleData(16) >> 8
        ContrCompatibleUpperSoftVer(0) = ModuleData(16) And &HFF '支持不同硬件/软件版本上位机向上兼容的程序版本
        ContrCompatibleUpperSoftVer(3) = ModuleData(17) >> 8
        ContrCompatibleUpperSoftVer(2) = ModuleData(17) And &HFF
        ContrCustumFlag = ModuleData(18)
        CommContrSoftVersion = ModuleData(19)
        ContrMonitorSofVersionDate = "20" & Format(ModuleData(27), "00") & "-" & Format(ModuleData(28), "00") & _
        "-" & Format(ModuleData(29), "00")

        ' Register 30 is stored in tenths, so 12 gives "V1.2".
        ContrMonitorHardVersion = "V" & Format(ModuleData(30) / 10, "0.0")
        ContrMonitorHardVersionDate = Format(ModuleData(32), "00") & "-" & Format(ModuleData(33), "00") & _
        "-" & Format(ModuleData(34), "00")

        Dim ProductVer(3) As Byte
        Dim strVer() As String
        strVer = New String(3) {}
        ' Each of the first four dot-separated parts of the application's version is stored as one
        ' byte.
        strVer = Application.ProductVersion.Split(".")
        ProductVer(0) = strVer(0)
        ProductVer(1) = strVer(1)
        ProductVer(2) = strVer(2)
        ProductVer(3) = strVer(3)


        ' Only the first three parts are compared, each packed as one byte of a 24-bit number; for
        ' example, 1.2.3 gives 0x010203 = 66051. The fourth part appears only in the message.
        compatibleVer = ContrCompatibleUpperSoftVer(0)
        compatibleVer = compatibleVer * 256 + ContrCompatibleUpperSoftVer(1)
        compatibleVer = compatibleVer * 256 + ContrCompatibleUpperSoftVer(2)
        productVersion = ProductVer(0)
        productVersion = productVersion * 256 + ProductVer(1)
        productVersion = productVersion * 256 + ProductVer(2)


        If compatibleVer > productVersion Then
            If tipProductVerLow Then
                MsgBox("上位机版本过低，请升级V" & ContrCompatibleUpperSoftVer(0) & "." & ContrCompatibleUpperSoftVer(1) & "." & ContrCompatibleUpperSoftVer(2) & "." & ContrCompatibleUpperSoftVer(3), MsgBoxStyle.Information)
                tipProductVerLow = False
                notMatchVerFlag = True
            End If
            ' A host that is too old returns False even though the read succeeded; the message
            ' itself is shown only while tipProductVerLow is True.
            ReadMoudleInfo = False
        Else
            notMatchVerFlag = False
            ' A nonzero custom flag selects register 19 as the compatible version; otherwise
            ' register 25 is used.
            If ContrCustumFlag Then
                compatibleVersion = CommContrSoftVersion
            Else
                compatibleVersion = ModuleData(25)
            End If
        End If

    End Function

    ''' <summary>
    ''' 强制输入框内字符不超过一定字节数
    ''' </summary>
    ''' <param name="MaxByte">计算字节总数</param>
    Public Shared Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim i As Integer
        Dim LenTmp As Integer
        ' Byte counts use the system default encoding. Prefixes are checked from MaxByte/2
        ' characters upward, and the text is cut at the first prefix that reaches exactly MaxByte
        ' bytes, or one character earlier if a two-byte character would overshoot. With MaxByte 20
        ' and eleven two-byte characters, it keeps ten.
        If Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For i = Int(MaxByte / 2) To MaxByte
                LenTmp = Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If LenTmp = MaxByte Then '超过指定字节数不作处理
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf LenTmp > MaxByte Then '不含后面半个汉字
                    sender.Text = Left(sender.Text, i - 1)
                    Exit Sub
                End If
            Next
        End If
        ' The caret moves to the end only when no cut was made, because both cut paths exit first.
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Uses the same language fallback as GetDisplayStr, but the index is not bounds-checked.
    ''' </summary>
    Friend Shared Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If NorleNix.Common.Language = _Language.Chinese Then
            Return ParaSet.info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = _Language.ChineseTW Then
            Return ParaSet.info_Text_TW(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function
End Class
