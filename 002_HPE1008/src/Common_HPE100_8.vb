' Talks to the device by sending framed requests over either the serial port COM or a USB HID
' link, chosen by USB_Com, and checks each reply against a running check value kept in CRCH and
' CRCL. Replies are unpacked as big-endian register words into the shared InData array. Reads
' longer than one frame are split into chunks that land at growing offsets of InData, and every
' wait runs on the shared Tmr_Rxd timer, which raises Tmr_Rxd_Flag when its interval ends.
' ReadEventlog builds on these calls: it reads a two-register header, then one history read per
' record, and decodes each record from InData before the next call overwrites it, raising
' ReadEventOne and ReadOverEvent as it goes. The remaining helpers turn raw register values into
' text in the selected language, format times and units, write log files, and pack strings into
' configuration registers.
Imports System.Text
Imports HPE100.Common
Module Common_HPE100_8
    ''' <summary>
    ''' Result of ReadModulePassword, with values 0, 1 and 2 in order. The two underscore members
    ''' are aliases: _Timeout has the value of 通讯失败 and _Cancel that of 密码错误, so a Select Case on
    ''' either name also matches the other.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
        _Timeout = 通讯失败
        _Cancel = 密码错误
    End Enum
    ''' <summary>
    ''' None of these delegates takes arguments, so anything a handler needs has to come from shared
    ''' state such as EventRecord.
    ''' </summary>
    Public Delegate Sub Clear_EventEventHandler()
    Public Delegate Sub ReadEventOneEventHandler() '读取一条事件
    Public Delegate Sub ReadOverEventEventHandler() '读取所有事件结束
    ''' <summary>
    ''' Raised by ReadEventlog once per decoded record. ReadOverEvent follows after the last record
    ''' or on cancel, but is not raised when a read fails, when an exception is caught, or when the
    ''' log is empty.
    ''' </summary>
    Public Event ReadEventOne As ReadEventOneEventHandler
    Public Event ReadOverEvent As ReadOverEventEventHandler

    ''' <summary>
    ''' Raised by ClearEvent only after both clearing writes have been acknowledged.
    ''' </summary>
    Public Event Clear_Event As Clear_EventEventHandler
    ''' <summary>
    ''' Warning names indexed by bit number. ReadEventlog tests bits 0 to 15 of record register 4
    ''' and appends Warn_C(bit) or Warn_E(bit) for each set bit, so each table needs 16 entries.
    ''' </summary>
    Public Warn_C() As String = {"单体过压", "单体欠压", "总体过压", "总压欠压", "充电过流", "放电过流", "充电过温", "放电过温", "充电低温",
                                 "放电低温", "环境过温", "环境低温", "MOS过温", "电量低", "单体压差大", "保留"}
    ''' <summary>
    ''' The Taiwan tables hold two entries. GetDisplayStr and AddComboItem pick them when Language
    ''' is Taiwan.
    ''' </summary>
    Public Warn_TW() As String = {"", ""}
    Public Warn_E() As String = {"Cell OverVolt", "Cell UnderVolt", "Pack OverVolt", "Pack UnderVolt", "CHG OverCurrent", "DSG OverCurrent", "CHG OverTemp", "DSG OverTemp", "CHG UnderTemp", "DSG UnderTemp", "ENV OverTemp", "ENV UnderTemp", "MOS OverTemp", "SOC Low", "High Cell Voltage difference", "Reserved"}
    ''' <summary>
    ''' Protection names. Entries 0 to 15 follow bits 0 to 15 of record register 6, and entry 16 is
    ''' reached through bit 0 of register 7, so this table and Protect_E need 17 entries.
    ''' </summary>
    Public Protect_C() As String = {"单体过压", "单体欠压", "总体过压", "总体欠压", "充电过流", "放电过流", "短路", "充电器高压", "充电器反接", "充电过温",
                                    "放电过温", "充电低温", "放电低温", "MOS过温", "环境过温", "环境低温", "单体压差大"}
    Public Protect_TW() As String = {"", ""}
    Public Protect_E() As String = {"Cell OverVolt", "Cell UnderVolt", "Pack OverVolt", "Pack UnderVolt", "CHG OverCurrent", "DSG OverCurrent", "SCP", "Charger OverVolt", "Charger Inversed", "CHG OverTemp", "DSG OverTemp", "CHG UnderTemp", "DSG UnderTemp", "MOS OverTemp", "ENV OverTemp", "ENV UnderTemp", "High Cell Voltage difference"}
    ''' <summary>
    ''' Fault names for bits 0 to 15 of record register 8, used by ReadEventlog in the same way as
    ''' the warning tables.
    ''' </summary>
    Public Fault_C() As String = {"充电MOS故障", "放电MOS故障", "NTC故障", "电芯故障", "电流采样故障", "保留", "MOS管温度故障", "环境温度传感器故障", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Fault_TW() As String = {"", ""}
    Public Fault_E() As String = {"CHG MOS Fault", "DSG MOS Fault", "NTC Fault", "Cell Fault", "Sampling Fault", "CCB Fault", "MOS Temp Fault", "Temperature Sensor Fault", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' These switches are read by the module's own debugPrint. debugFlag gates ordinary messages
    ''' altogether, and debugLogFile decides whether those messages also go to Log.txt.
    ''' debugException lets messages flagged as exceptions go to Error.txt. An exception-flagged
    ''' message is handled as an ordinary one when debugException is False.
    ''' </summary>
    Public debugFlag As Boolean = True '控制是否打印debug日志
    Public debugLogFile As Boolean = True  '控制是否将debug信息写日志文件，默认是写的
    Public debugException As Boolean = True 'false 控制所有程序异常写到日志中，true 排查问题，打开当前开关，
    ''' <summary>
    ''' Single-attempt form of ReadWriteData: one try per frame, a 1000 ms reply wait, and only
    ''' function 3 split into chunks. ComData_Err is cleared whenever control reaches Error_Handler,
    ''' whatever the outcome.
    ''' </summary>
    Public Function ReadWriteDataPolling(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As Integer, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        NorleNix.Common.debugPrint("#############880 波特率" & COM.BaudRate & "停止位" & COM.StopBits, False)

        Dim SendData() As Byte
        Dim PosL, Count, InitialMaxNum, DataIndex As UInt16
        Dim Ok As Boolean
        ReadWriteDataPolling = False
        '禁用 Err 错误信息
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        ' DataIndex is the register offset of the current chunk. It is added to the request's
        ' start address and also marks where the chunk's words start in InData.
        DataIndex = 0
        PosL = 0 '读的时候，0位置刚好是字节数
        ' Attempts allowed per frame. With 1, a bad check value or a timeout ends that frame at
        ' once.
        Dim TempFunNum As Short '轮训机制，连续几次失败才当失败，
        TempFunNum = 1
        'ByteNumTemp 用作读时候表示数据在第几字节开始读
        Dim ByteNumTemp As Byte
        ' Offset of the first data byte in the reply. It is 3 after address, function code and
        ' byte count, 4 for the echoed replies of functions 5 and 6, and 2 for function 12.
        ByteNumTemp = 3
        ' Any runtime error from here on, such as a serial write timeout or an out-of-range byte
        ' conversion, jumps to Error_Handler with Ok as it stands.
        On Error GoTo Error_Handler
        ' Com_Hold is set for the duration of the exchange and cleared when control reaches
        ' Error_Handler.
        Com_Hold = True '对下位机
        Dim OnceMaxOne As UInt16
        Do
            ' Chunk size depends on the link: 93 registers per request over USB, 40 over serial at
            ' 2400 or 4800 baud, and 120 at any other rate.
            If USB_Com = True Then
                OnceMaxOne = 93
                '单片机收到数据立马处理，处理完立马回复，必须在1s内及时回复，否则USB会读取到上一次数据，导致实际应答和发送Index不一致，连续失败，控制器会报通讯失败
                '下位机async命令需要回复，return命令不会回复，USB传输用批次号控制，批次号要与下位机传回来数据一致，否则实测直接丢掉数据， 1字节批次号
                If YzCode = &HFF Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                If _BaudRate = 2400 Or _BaudRate = 4800 Then
                    OnceMaxOne = 40
                Else
                    OnceMaxOne = 120
                End If
            End If

            ' Only function 3 is split into chunks here. Any other function sends DataLeng
            ' unchanged in the count field.
            If DataLeng > OnceMaxOne And FunNum = 3 Then
                InitialMaxNum = OnceMaxOne
            Else
                InitialMaxNum = DataLeng
            End If
            Do
                Ok = False
                ' A raised Com_Err ends the exchange before anything is sent.
                If Com_Err Then
                    GoTo Error_Handler
                End If

                ' With ByteNum 0, the expected reply length is derived from the function code. A
                ' ByteNum supplied by the caller is taken as the full reply length. PosL ends up
                ' as the number of data bytes in the reply.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        ' Function 1 replies carry one byte per 8 coils. So 5 coils expect 6 bytes
                        ' (PosL 1), 12 coils expect 7 bytes (PosL 2), and 20 coils expect 2 + 1 +
                        ' 5 = 8 bytes (PosL 3).
                        If InitialMaxNum <= 8 Then
                            ByteNum = 6
                        ElseIf InitialMaxNum > 8 And InitialMaxNum <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = InitialMaxNum \ 8 + IIf(InitialMaxNum Mod 8 <> 0, 1, 0) + 5
                        End If
                        PosL = ByteNum - 5
                        ByteNumTemp = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ' Register reads return two bytes per register plus 5 framing bytes. For
                        ' example, 10 registers expect 25 bytes, with PosL 20.
                        ByteNum = InitialMaxNum * 2 + 5
                        PosL = ByteNum - 5 'PosL 后面统一表示有效数据的字节数
                        ByteNumTemp = 3
                    ElseIf FunNum = 5 Then
                        ' Functions 5 and 6 expect an 8-byte echo. PosL 2 with data at offset 4
                        ' picks out the value field of that echo.
                        ByteNum = 8
                        PosL = ByteNum - 6
                        ByteNumTemp = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        PosL = ByteNum - 6
                        ByteNumTemp = 4
                    End If
                Else
                    '12指令Debug
                    If FunNum = 12 Then
                        PosL = ByteNum - 4
                        ByteNumTemp = 2
                    Else
                        PosL = ByteNum - 5
                        ByteNumTemp = 3
                    End If
                End If
                ' Request layout: address or sequence byte, function code, start register high
                ' byte first, then the count (for function 6, the value to write) high byte first,
                ' then two check bytes. Start plus DataIndex must fit in 16 bits; otherwise the
                ' byte conversion raises and control goes to Error_Handler.
                ReDim SendData(7)
                SendData(0) = Addr
                SendData(1) = FunNum '01H – Read Relay Output Status（读开关量输出）
                ' StartAddr 0x1000 at DataIndex 120 is sent as 0x10 0x78.
                SendData(2) = (StartAddr + DataIndex) >> 8
                SendData(3) = (StartAddr + DataIndex) And &HFF
                SendData(4) = InitialMaxNum >> 8
                SendData(5) = InitialMaxNum And &HFF
                ' CRCH and CRCL are shared accumulators, seeded with 0xFF each and updated by
                ' Calc_CRC one byte at a time. They are reseeded before every frame, whether sent
                ' or received, because the previous value would otherwise carry over.
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                ' The check value goes out low byte first, and the reply is compared in the same
                ' order further down.
                SendData(6) = CRCL '校验低字节
                SendData(7) = CRCH '校验高字节

                If USB_Com = True Then
                    ' A WriteReport result of 0 counts as a failed send. The frame is resent once
                    ' after 5 ms and is abandoned through Error_Handler if that also fails.
                    If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '第一个Addr的作用暂定流水号用，
                        Threading.Thread.Sleep(5)
                        If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '再发一次
                            GoTo Error_Handler
                        End If
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Clearing both buffers drops bytes left from an earlier exchange, so the byte
                    ' count tested below refers only to this reply.
                    COM.DiscardOutBuffer() '上一次如果成功会读完每一字节，这个没有必要吧，实际轮训时候没有应答，这样第二次还是整个累加0
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, 8)
                End If
                '只发送通知对方设置参数
                If ByteNum = 0 Then
                    ' ByteNum is still 0 only for function codes not handled above when the caller
                    ' gave no length. The frame has then been sent, and False is returned here
                    ' directly rather than through Error_Handler.
                    Return Ok
                End If
                ' The request buffer is reused for the reply. It is reallocated to the expected
                ' length, which also zero-fills it.
                ReDim SendData(ByteNum - 1)
                Tmr_Rxd_Flag = False
                ' Tmr_Rxd's Elapsed handler sets Tmr_Rxd_Flag. The loops below spin with
                ' Application.DoEvents until the reply is complete or the flag rises, so other UI
                ' events are processed during the wait.
                Tmr_Rxd.Interval = 1000 '这里优化下设置轮训超时，现在485680_AC型号包含12种工况
                Tmr_Rxd.Enabled = True
                If USB_Com = True Then
                    While Tmr_Rxd_Flag = False
                        If USB_HID_HPE100_8.ReadReport(SendData) = True Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else
                    While Tmr_Rxd_Flag = False
                        ' A serial reply counts as complete only when exactly ByteNum bytes are
                        ' waiting. A shorter or longer reply keeps the loop going until the timer
                        ' fires.
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    ' If the count never matched, nothing is read and SendData stays zero-filled.
                    ' The check-value test below then runs over those zeros.
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(SendData, 0, ByteNum)
                    End If
                End If

                CRCH = &HFF
                CRCL = &HFF
                ' Every byte except the trailing two goes into the check value, which is then
                ' compared with the received low and high bytes.
                For Count = 0 To ByteNum - 3
                    Calc_CRC(SendData(Count))
                    Application.DoEvents()
                Next
                ' Resizing with Preserve keeps words from earlier chunks. For 250 registers read
                ' in chunks of 120, the upper bound becomes 119, then 239, then 249. A later,
                ' shorter read shrinks the array and drops its tail.
                ReDim Preserve InData(PosL / 2 - 1 + DataIndex) '后面地址一直递增5会多宽，ReDim保持原有值不会多次重新初始化每次都累加实际没有用
                If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then
                    ' Function 1 bytes go to RealTimeData unchanged. Every other function stores
                    ' big-endian words in InData; for example, reply bytes 0x01 0xF4 become 500.
                    If FunNum = 1 Then
                        For Count = 0 To PosL - 1
                            RealTimeData(Count) = SendData(Count + ByteNumTemp)
                        Next
                    Else
                        For Count = 0 To PosL - 1 Step 2
                            InData(Count \ 2 + DataIndex) = SendData(Count + ByteNumTemp)
                            InData(Count \ 2 + DataIndex) <<= 8
                            InData(Count \ 2 + DataIndex) += SendData(Count + ByteNumTemp + 1)
                        Next
                    End If
                    Ok = True
                End If


                ' A failed frame is resent while attempts remain. Otherwise the inner loop ends
                ' with Ok False.
                If Not Ok Then
                    TempFunNum = TempFunNum - 1 '失败几次才算失败如果是2 的话，1 0
                    If TempFunNum > 0 Then
                        Continue Do
                    End If
                End If
                Exit Do
            Loop
            ' Single-frame functions and the last chunk stop here. A failed chunk does not stop
            ' the loop: the next chunk is still requested, and the returned Ok is that of the last
            ' chunk.
            If DataLeng <= OnceMaxOne Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then '06指令不会进入
                Exit Do
            End If
            DataIndex += OnceMaxOne
            DataLeng -= OnceMaxOne
            ByteNum = 0 '最后一次，可能返回的总字节数更大了，需要清零重新赋值
        Loop
Error_Handler:
        ' In this variant ComData_Err is cleared on every pass through Error_Handler, so a failed
        ' exchange leaves the flag False.
        ComData_Err = False
        Com_Hold = False
        ReadWriteDataPolling = Ok
    End Function
    ''' <summary>
    ''' Sends one or more frames for FunNum and tries each up to three times. On success, register
    ''' words are left in InData, or coil bytes in RealTimeData for function 1. Functions 3 and 4
    ''' are split into chunks. The result is True only when every chunk passed. When control reaches
    ''' Error_Handler, ComData_Err is set to the opposite of the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As Integer, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        NorleNix.Common.debugPrint("#############880 波特率" & COM.BaudRate & "停止位" & COM.StopBits, False)
        Dim SendData() As Byte
        Dim PosL, Count, InitialMaxNum, DataIndex As UInt16
        Dim Ok As Boolean
        ReadWriteData = False
        '禁用 Err 错误信息
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        DataIndex = 0
        PosL = 0 '读的时候，0位置刚好是字节数
        Dim TempFunNum As Short '轮训机制，连续几次失败才当失败，
        ' Three attempts per frame. If the third attempt also fails, the whole read ends.
        TempFunNum = 3
        'ByteNumTemp 用作读时候表示数据在第几字节开始读
        Dim ByteNumTemp As Byte
        ByteNumTemp = 3
        On Error GoTo Error_Handler
        Com_Hold = True '对下位机
        Dim OnceMaxOne As UInt16
        Do
            If USB_Com = True Then
                OnceMaxOne = 93
                '单片机收到数据立马处理，处理完立马回复，必须在1s内及时回复，否则USB会读取到上一次数据，导致实际应答和发送Index不一致，连续失败，控制器会报通讯失败
                '下位机async命令需要回复，return命令不会回复，USB传输用批次号控制，批次号要与下位机传回来数据一致，否则实测直接丢掉数据， 1字节批次号
                If YzCode = &HFF Then
                    YzCode = 0
                End If
                ' Sequence example: after 254 comes 255, and after 255 comes 1.
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                ' Slow baud rates get smaller chunks: 40 registers at 2400 baud expect an 85-byte
                ' reply.
                If _BaudRate = 2400 Or _BaudRate = 4800 Then
                    OnceMaxOne = 40
                Else
                    OnceMaxOne = 120
                End If
            End If

            ' Only functions 3 and 4 are split. Example over serial at 9600 baud: DataLeng 250 goes
            ' out as 120, 120 and 10 registers at offsets 0, 120 and 240.
            If DataLeng > OnceMaxOne And (FunNum = 3 Or FunNum = 4) Then
                InitialMaxNum = OnceMaxOne
            Else
                InitialMaxNum = DataLeng
            End If
            Do
                Ok = False
                If Com_Err Then
                    GoTo Error_Handler
                End If

                ' The reply-length rules match ReadWriteDataPolling. For example, function 4 with
                ' 3 registers expects 11 bytes.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        If InitialMaxNum <= 8 Then
                            ByteNum = 6
                        ElseIf InitialMaxNum > 8 And InitialMaxNum <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = InitialMaxNum \ 8 + IIf(InitialMaxNum Mod 8 <> 0, 1, 0) + 5
                        End If
                        PosL = ByteNum - 5
                        ByteNumTemp = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ByteNum = InitialMaxNum * 2 + 5
                        PosL = ByteNum - 5 'PosL 后面统一表示有效数据的字节数
                        ByteNumTemp = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        PosL = ByteNum - 6
                        ByteNumTemp = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        PosL = ByteNum - 6
                        ByteNumTemp = 4
                    End If
                Else
                    '12指令Debug
                    If FunNum = 12 Then
                        PosL = ByteNum - 4
                        ByteNumTemp = 2
                    Else
                        PosL = ByteNum - 5
                        ByteNumTemp = 3
                    End If
                End If
                ' Example request for function 3 with start 0x0100 and 2 registers: the address
                ' byte, 03, 01, 00, 00, 02, then the two check bytes.
                ReDim SendData(7)
                SendData(0) = Addr
                SendData(1) = FunNum '01H – Read Relay Output Status（读开关量输出）
                SendData(2) = (StartAddr + DataIndex) >> 8
                SendData(3) = (StartAddr + DataIndex) And &HFF
                SendData(4) = InitialMaxNum >> 8
                SendData(5) = InitialMaxNum And &HFF
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                SendData(6) = CRCL '校验低字节
                SendData(7) = CRCH '校验高字节

                If USB_Com = True Then
                    ' A USB send gets one resend after 5 ms before the frame is given up.
                    If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '第一个Addr的作用暂定流水号用，
                        Threading.Thread.Sleep(5)
                        If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '再发一次
                            GoTo Error_Handler
                        End If
                    End If
                Else
                    ' Writes wait up to 1000 ms and reads up to 2000 ms. A write timeout raises an
                    ' error and lands in Error_Handler with Ok False.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer() '上一次如果成功会读完每一字节，这个没有必要吧，实际轮训时候没有应答，这样第二次还是整个累加0
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, 8)
                End If
                '只发送通知对方设置参数
                If ByteNum = 0 Then
                    ' Reached only when no reply length could be derived. The frame has been sent,
                    ' and False is returned without waiting for a reply.
                    Return Ok
                End If
                ReDim SendData(ByteNum - 1)
                Tmr_Rxd_Flag = False
                ' Replies get 2000 ms here, twice the wait used by ReadWriteDataPolling.
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If USB_Com = True Then
                    While Tmr_Rxd_Flag = False
                        If USB_HID_HPE100_8.ReadReport(SendData) = True Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else
                    While Tmr_Rxd_Flag = False
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    ' Bytes are taken from the port only when the count matches exactly.
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(SendData, 0, ByteNum)
                    End If
                End If

                CRCH = &HFF
                CRCL = &HFF
                For Count = 0 To ByteNum - 3
                    Calc_CRC(SendData(Count))
                    Application.DoEvents()
                Next
                ' For functions 5 and 6 PosL is 2, so InData shrinks to a single word holding the
                ' echoed value.
                ReDim Preserve InData(PosL / 2 - 1 + DataIndex) '后面地址一直递增5会多宽，ReDim保持原有值不会多次重新初始化每次都累加实际没有用
                If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then
                    If FunNum = 1 Then
                        For Count = 0 To PosL - 1
                            RealTimeData(Count) = SendData(Count + ByteNumTemp)
                        Next
                    Else
                        ' Each register is rebuilt high byte first, so reply bytes 3 and 4 form
                        ' InData(DataIndex).
                        For Count = 0 To PosL - 1 Step 2
                            InData(Count \ 2 + DataIndex) = SendData(Count + ByteNumTemp)
                            InData(Count \ 2 + DataIndex) <<= 8
                            InData(Count \ 2 + DataIndex) += SendData(Count + ByteNumTemp + 1)
                        Next
                    End If
                    Ok = True
                End If


                ' A failed frame is sent again with the same request and sequence byte. After the
                ' third failure Ok stays False.
                If Not Ok Then
                    TempFunNum = TempFunNum - 1 '失败几次才算失败如果是2 的话，1 0
                    If TempFunNum > 0 Then
                        Continue Do
                    End If
                End If
                Exit Do
            Loop
            ' Single-frame functions and a failed chunk stop here. ByteNum is cleared below so the
            ' next chunk's reply length is recomputed: a final 10-register chunk expects 25 bytes.
            If Not Ok Or DataLeng <= OnceMaxOne Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then '06指令不会进入
                Exit Do
            End If
            DataIndex += OnceMaxOne
            DataLeng -= OnceMaxOne
            ByteNum = 0 '最后一次，可能返回的总字节数更大了，需要清零重新赋值
        Loop
Error_Handler:
        ' The error flag mirrors the result. A failed read sets ComData_Err and logs a line
        ' through debugConnectionPrint; a passed read clears it.
        If Not Ok Then
            ComData_Err = True
            debugConnectionPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ComData_Err = True", False)
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWriteData = Ok
    End Function
    ''' <summary>
    ''' Moves a byte block addressed by 32 bits, in frames of at most 48 bytes. Function 9 sends one
    ''' request per frame and checks only the reply's check bytes. Function 10 sends data taken from
    ''' ByteNum as hex text, two characters per byte. An optional progress range moves ProgressBar
    ''' after each frame. Returns True when all frames went through.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim max As Short
        NorleNix.Common.debugPrint("#######开机界面操作", False)
        Dim SendData() As Byte
        Dim PosL, Count, countH, InitialMaxNum, DataIndex, OnceMaxOne As UInt16
        Dim Ok As Boolean
        Dim ByteNumTemp, tempItemp As Byte
        Dim psLengthInit As Integer
        '禁用 Err 错误信息
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        ' The buffer starts with one byte and is rebuilt for each frame of function 9 or 10.
        ReDim SendData(0)
        PosL = 0 '发送的时候表示数组位置记录，
        tempItemp = 3
        ' ByteNumTemp is the retry budget for the whole transfer, not for each frame. It starts at
        ' 3 and is never reset, so three failed attempts in total, spread over any frames, end the
        ' transfer.
        ByteNumTemp = 3
        DataIndex = 0
        ReadWritePic = False
        psLengthInit = DataLeng
        On Error GoTo Error_Handler
        Com_Hold = True '对下位机
        ' A frame carries at most 48 bytes, and the length field of a function 10 frame is a
        ' single byte.
        OnceMaxOne = 48
        If startProgressBar <> -1 Then
            ' max is the frame count used by the progress formula. DataLeng 100 gives
            ' Math.Ceiling(100 / 48) = 3, and DataLeng 30 gives 1.
            max = IIf(DataLeng <= OnceMaxOne, 1, Math.Ceiling(DataLeng / OnceMaxOne)) '确定分帧，
        End If
        Do
            ' Over USB, each frame gets a new sequence byte from 1 to 255 in place of Addr. Over
            ' serial, Addr is sent as given.
            If USB_Com = True Then
                '实测算出最大批次24，第一个字节用24黄色基本一样，
                If YzCode = &HFF Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            End If
            ' InitialMaxNum is this frame's byte count. For 100 bytes, the frames carry 48, 48 and
            ' 4 bytes at offsets 0, 48 and 96.
            If DataLeng > OnceMaxOne Then
                InitialMaxNum = OnceMaxOne
            Else
                InitialMaxNum = DataLeng
            End If
            Do
                Ok = False
                If Com_Err Then
                    GoTo Error_Handler
                End If

                ' Function 9 request: 10 bytes, with the 32-bit address high byte first in bytes 2
                ' to 5, a 16-bit count in bytes 6 and 7, and the check bytes last.
                If FunNum = 9 Then
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum '01H – Read Relay Output Status（读开关量输出）
                    SendData(2) = (StartAddr + DataIndex) >> 24
                    SendData(3) = ((StartAddr + DataIndex) >> 16) And &HFF
                    SendData(4) = ((StartAddr + DataIndex) >> 8) And &HFF
                    SendData(5) = (StartAddr + DataIndex) And &HFF
                    SendData(6) = InitialMaxNum >> 8
                    SendData(7) = InitialMaxNum And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For countH = 0 To 7
                        Calc_CRC(SendData(countH))
                    Next
                    SendData(8) = CRCL '校验低字节
                    SendData(9) = CRCH '校验高字节
                ElseIf FunNum = 10 Then
                    ' Function 10 frame: 7 header bytes (address, code, 32-bit address, one length
                    ' byte), then InitialMaxNum data bytes, then two check bytes, 9 +
                    ' InitialMaxNum bytes in all. A full 48-byte frame is 57 bytes long.
                    ReDim SendData(8 + InitialMaxNum)
                    SendData(0) = Addr
                    SendData(1) = FunNum 'No More Than 48bytes
                    SendData(2) = (StartAddr + DataIndex) >> 24
                    SendData(3) = ((StartAddr + DataIndex) >> 16) And &HFF
                    SendData(4) = ((StartAddr + DataIndex) >> 8) And &HFF
                    SendData(5) = (StartAddr + DataIndex) And &HFF
                    SendData(6) = InitialMaxNum And &HFF '这个完全和内存拷贝无异了
                    If InitialMaxNum = 0 Then
                        SendData(7) = "&h" & ByteNum.Substring(2 * DataIndex, 2)
                    Else
                        For Count = 0 To InitialMaxNum - 1

                            ' Byte Count of the frame at offset DataIndex is read from character 2
                            ' * (DataIndex + Count) of ByteNum, so the second frame's first byte
                            ' comes from characters 96 and 97. The '&h' prefix lets VB convert the
                            ' pair to a Byte. A pair that is not hex raises an error and ends the
                            ' transfer through Error_Handler.
                            SendData(7 + Count) = "&h" & ByteNum.Substring(2 * Count + DataIndex * 2, 2)
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The check value covers every byte before the two check bytes, that is,
                    ' indices 0 to 6 + InitialMaxNum.
                    For countH = 0 To 8 + InitialMaxNum - 2
                        Calc_CRC(SendData(countH))
                    Next
                    SendData(7 + InitialMaxNum) = CRCL '校验低字节
                    SendData(8 + InitialMaxNum) = CRCH '校验高字节
                End If
                NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(SendData), False)

                If USB_Com = True Then
                    ' Over USB, a failed send ends the transfer at once, with no resend.
                    If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then
                        GoTo Error_Handler
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    ' The whole frame is written, since its length varies with the data count.
                    COM.Write(SendData, 0, SendData.Length)
                End If
                '另外2800没有回复最多1ms要回复，重新更新CRC，2800-1000，单片机到主控2400相当于80字节1ms，主要是中间的时间1.5，最长10ms
                '回复指令的时候就都能收到收齐，4800 就是40字节，
                If FunNum = 9 Then
                    ReDim SendData(9)
                ElseIf FunNum = 10 Then
                    ReDim SendData(8)
                End If
                Tmr_Rxd_Flag = False
                ' Each frame's reply gets 1000 ms.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                If USB_Com = True Then
                    While Tmr_Rxd_Flag = False
                        If USB_HID_HPE100_8.ReadReport(SendData) = True Then
                            Exit While
                        End If
                        If Tmr_Rxd_Flag = True Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else
                    While Tmr_Rxd_Flag = False
                        ' As in the other routines, the serial reply is read only when exactly the
                        ' buffer length is waiting.
                        If COM.BytesToRead = SendData.Length Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = SendData.Length Then
                        COM.Read(SendData, 0, SendData.Length)
                    End If
                End If
                NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData), False)
                CRCH = &HFF
                CRCL = &HFF
                For Count = 0 To SendData.Length - 3
                    Calc_CRC(SendData(Count))
                    Application.DoEvents()
                Next
                ' A function 10 frame counts as acknowledged as soon as the wait ends, whatever
                ' arrived. Function 9 needs matching check bytes.
                If FunNum = 10 Or (SendData(SendData.Length - 2) = CRCL And SendData(SendData.Length - 1) = CRCH) Then
                    Ok = True
                End If


                If Not Ok Then
                    ' Each failed attempt uses one unit of the shared budget. When the budget
                    ' reaches zero, the transfer stops with Ok False.
                    ByteNumTemp = ByteNumTemp - 1 '失败几次才算失败如果是2 的话，1 0
                    If ByteNumTemp > 0 Then
                        Continue Do
                    End If
                    GoTo Error_Handler
                End If
                Exit Do
            Loop
            If startProgressBar <> -1 Then '得按页面实际大小确定大小
                ' DataIndex \ OnceMaxOne + 1 is the number of frames done. With start 0, end 90
                ' and three frames, the bar reads 30, 60 and then 90.
                ProgressBar.Value = startProgressBar + Math.Floor((DataIndex \ OnceMaxOne + 1) * (endProgressBar - startProgressBar) / max)
            End If
            ' The last frame carries DataLeng bytes or fewer and ends the loop. Otherwise the
            ' offset advances by 48 bytes.
            If DataLeng <= OnceMaxOne Then
                Exit Do
            End If
            DataIndex += OnceMaxOne
            DataLeng -= OnceMaxOne
        Loop
Error_Handler:
        ' ComData_Err mirrors the result, as in ReadWriteData, but no log line is written.
        If Not Ok Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWritePic = Ok
    End Function

    ''' <summary>
    ''' Picks the entry for the current Language from three parallel tables. The bound is taken from
    ''' Str_C, so Index 16 on Warn_C (last index 15) returns six asterisks. With no As clause, the
    ''' result is typed Object.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        If Index > UBound(Str_C) Then
            Return "******"
        Else
            If Language = _Language.Chinese Then
                Return Str_C(Index)
            ElseIf Language = _Language.Taiwan Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function

    ''' <summary>
    ''' If bit N1 of BitData(N) is set, the LED is shown lit. If it is clear, IsShow keeps the box
    ''' shown, unlit; otherwise the box is hidden.
    ''' </summary>
    Public Sub SetLed(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.Green_Ulight
        ElseIf IsShow Then
            Pic.Image = My.Resources.Gray_ULight
        Else
            Pic.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the closed or open switch image from bit N1 of BitData(N), with no visibility change.
    ''' </summary>
    Public Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)
        If BitState(BitData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Mod binds tighter than the shift, so the bit number is taken modulo 16. Data 0x0005 with D 2
    ''' or with D 18 tests bit 2 in both cases and gives True.
    ''' </summary>
    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        Return IIf((Data >> D Mod 16 And &H1) = 1, True, False)
    End Function

    ''' <summary>
    ''' Shared reply timeout for every request routine. Each routine sets Interval, enables the
    ''' timer before waiting and disables it afterwards.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer()
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless a SynchronizingObject is
    ''' set. The handler raises the flag the wait loops poll and stops the timer, so it fires once
    ''' per wait.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the text for an info_Text value from the ParaSet_HPE100_8 table of the current
    ''' language.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_HPE100_8.info_Text) As String
        If Language = _Language.Chinese Then
            Return ParaSet_HPE100_8.info_Text_C(inftxt)
        ElseIf Language = _Language.Taiwan Then
            Return ParaSet_HPE100_8.info_Text_TW(inftxt)
        Else
            Return ParaSet_HPE100_8.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Replaces all items of Combo with the table for the current language.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.Taiwan Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    '通过秒数获得几分几秒
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' Sec is scaled by multiple before formatting, so fractions survive: Sec 45 with multiple
        ' 0.5 gives "22.5s", and 90.5 gives "1min 30.5s".
        Dim S As Decimal
        S = multiple * Sec
        If S < 60 Then
            Return S & "s"
        ElseIf S < 3600 Then
            ' Whole minutes drop the seconds part: 120 gives "2min " with a trailing space.
            If S Mod 60 = 0 Then
                Return Int(S) \ 60 & "min "
            Else
                Return Int(S) \ 60 & "min " & S Mod 60 & "s"
            End If
        ElseIf S < 86400 Then
            ' For 3725: 3725 Mod 3600 = 125, 125 \ 60 = 2 and 125 Mod 60 = 5, giving "1h 2min 5s".
            ' For 3605 the minutes are 0 and are skipped, giving "1h 5s".
            If (Int(S Mod 3600)) \ 60 = 0 Then
                If S Mod 3600 Mod 60 = 0 Then
                    Return Int(S) \ 3600 & "h "
                Else
                    Return Int(S) \ 3600 & "h " & S Mod 3600 Mod 60 & "s"
                End If
            Else
                If S Mod 3600 Mod 60 = 0 Then
                    Return Int(S) \ 3600 & "h " & (Int(S Mod 3600)) \ 60 & "min "
                Else
                    Return Int(S) \ 3600 & "h " & (Int(S Mod 3600)) \ 60 & "min " & S Mod 3600 Mod 60 & "s"
                End If
            End If
        Else
            ' From one day upward every unit is shown, even when zero: 90061 gives "1d 1h 1min 1s"
            ' and 86400 gives "1d 0h 0min 0s".
            Return Int(S) \ 86400 & "d " & Int(S Mod 86400) \ 3600 & "h " & Int(S Mod 86400 Mod 3600) \ 60 & "min " & S Mod 86400 Mod 3600 Mod 60 & "s"
        End If
    End Function


    ''' <summary>
    ''' Fills EventRecord from the device. It returns True when all records are read, on cancel, or
    ''' when the log is empty. It returns False if any read fails or an exception is raised. In the
    ''' False cases ReadOverEvent is not raised, and EventRecord keeps whatever was decoded so far.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim Result As Boolean
        Dim Count As Short
        Dim Step1 As Double
        Dim ProgressBarValue As Double '注意Double类型的中间结果
        Dim Count1 As Short
        Dim EventIndex As Short
        Dim ReadNum As Short
        Result = False
        If Not (ReadWriteData(ModAddr, &H3, EventAddr, 2)) Then
            Result = False
            Return Result
        End If
        ' The header read leaves the record count in InData(0) and the index used for ordering in
        ' InData(1). Both are copied here because the next request resizes InData.
        EventIndex = InData(1)
        ReadNum = InData(0) '本次读取总数
        HistotyTotalNum = ReadNum
        ' With no records, EventRecord is reset to one default entry and True is returned without
        ' any event.
        If ReadNum = 0 Then
            ReDim EventRecord(0)
            Result = True
            Return Result
        End If

        ' Progress advances by 100 / ReadNum per record, so 8 records move it 12.5 at a time.
        Step1 = 100 / (ReadNum)
        ReDim EventRecord(ReadNum - 1)

        Try
            For Count = 1 To ReadNum
                ' Record Count - 1 is requested from EventAddr + 2 + (Count - 1) * 42, and is 42
                ' registers long.
                If Not ReadWriteDataHistory(ModAddr, &H3, 1, Count - 1, EventAddr + 2, 42) Then
                    Result = False
                    Return Result
                End If
                ProgressBarValue += Step1
                ProgressBar.Value = ProgressBarValue '按照这次读取上一条总信息数，计算进度条
                EventRecord(Count - 1).EventType = InData(0)
                ' Date and time are packed two fields per register, low byte first. Register 1's
                ' low byte is the two-digit year, prefixed with "20", and its high byte is the
                ' month. Registers 2 and 3 give day and hour, then minute and second, the same
                ' way.
                EventRecord(Count - 1).EventYear = "20" & Right(Format(InData(1) Mod 256, "00"), 2)
                EventRecord(Count - 1).EventMonth = Right(Format((InData(1) >> 8) Mod 256, "00"), 2)
                EventRecord(Count - 1).EventDay = Right(Format(InData(2) Mod 256, "00"), 2)
                EventRecord(Count - 1).EventHour = Right(Format((InData(2) >> 8) Mod 256, "00"), 2)
                EventRecord(Count - 1).EventMinute = Right(Format(InData(3) Mod 256, "00"), 2)
                EventRecord(Count - 1).EventSecond = Right(Format((InData(3) >> 8) Mod 256, "00"), 2)
                ' Names of set bits are joined with a 、 after each one, so two warnings read like
                ' "A、B、". When no bit is set, the field reads 无 or None.
                Dim RemindFault1 = ""
                If Language = _Language.Chinese Then
                    For Count1 = 0 To 15
                        If BitDataN(InData(4), Count1) Then
                            RemindFault1 &= Warn_C(Count1) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventWarn1 = IIf(RemindFault1 = "", "无", RemindFault1)
                    EventRecord(Count - 1).EventWarn2 = ""

                    RemindFault1 = ""
                    For Count1 = 0 To 15
                        If BitDataN(InData(6), Count1) Then
                            RemindFault1 &= Protect_C(Count1) & "、"
                        End If
                    Next
                    ' Bit 0 of register 7 continues the protection list at index 16.
                    For Count1 = 0 To 0
                        If BitDataN(InData(7), Count1) Then
                            RemindFault1 &= Protect_C(Count1 + 16) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventProtect1 = IIf(RemindFault1 = "", "无", RemindFault1)
                    EventRecord(Count - 1).EventProtect2 = ""
                    RemindFault1 = ""
                    For Count1 = 0 To 15
                        If BitDataN(InData(8), Count1) Then
                            RemindFault1 &= Fault_C(Count1) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventFault1 = IIf(RemindFault1 = "", "无", RemindFault1)
                ElseIf Language = _Language.Taiwan Then
                Else
                    For Count1 = 0 To 15
                        If BitDataN(InData(4), Count1) Then
                            RemindFault1 &= Warn_E(Count1) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventWarn1 = IIf(RemindFault1 = "", "None", RemindFault1)
                    EventRecord(Count - 1).EventWarn2 = ""
                    RemindFault1 = ""
                    For Count1 = 0 To 15
                        If BitDataN(InData(6), Count1) Then
                            RemindFault1 &= Protect_E(Count1) & "、"
                        End If
                    Next
                    For Count1 = 0 To 0
                        If BitDataN(InData(7), Count1) Then
                            RemindFault1 &= Protect_E(Count1 + 16) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventProtect1 = IIf(RemindFault1 = "", "None", RemindFault1)
                    EventRecord(Count - 1).EventProtect2 = ""
                    RemindFault1 = ""
                    For Count1 = 0 To 15
                        If BitDataN(InData(8), Count1) Then
                            RemindFault1 &= Fault_E(Count1) & "、"
                        End If
                    Next
                    EventRecord(Count - 1).EventFault1 = IIf(RemindFault1 = "", "None", RemindFault1)
                End If
                ' Scalings: pack voltage in 0.01 V, state of charge (SOC) and state of health
                ' (SOH) in 0.1 %, capacities in 0.01 Ah, and temperatures signed in 0.1 °C.
                EventRecord(Count - 1).EventVolt = Format(InData(9) / 100, "0.00") & "V"
                ' Current is a signed 32-bit value, with register 11 as the high word and register
                ' 10 as the low word, in units of 0.01 A. The pair 0xFFFF:0xFF38 gives -200, shown
                ' as -2.00A. A sentinel pair comes back as text, the division then raises, and the
                ' Catch ends the read with False.
                EventRecord(Count - 1).EventCurrent = Format(Common_HPE100_8.CU16toInt32(InData(11), InData(10), False) / 100, "0.00") & "A"
                EventRecord(Count - 1).EventSOC = Format(InData(12) / 10, "0.0") & "%"
                EventRecord(Count - 1).EventSOH = Format(InData(13) / 10, "0.0") & "%"
                EventRecord(Count - 1).EventLeft = Format(InData(14) / 100, "0.00") & "Ah"
                EventRecord(Count - 1).EventTotal = Format(InData(15) / 100, "0.00") & "Ah"
                EventRecord(Count - 1).EventLoop = InData(16)
                EventRecord(Count - 1).EventMaxV = InData(17) & "mV"
                EventRecord(Count - 1).EventMinV = InData(18) & "mV"
                EventRecord(Count - 1).EventMaxNum = InData(19)
                EventRecord(Count - 1).EventMinNum = InData(20)
                EventRecord(Count - 1).EventMaxT = Common_HPE100_8.GetMonitorValue(InData(21), 1) & "℃"
                EventRecord(Count - 1).EventMinT = Common_HPE100_8.GetMonitorValue(InData(22), 1) & "℃"
                EventRecord(Count - 1).EventMaxTNum = InData(23)
                EventRecord(Count - 1).EventMinTNum = InData(24)
                EventRecord(Count - 1).EventV1 = InData(25) & "mV"
                EventRecord(Count - 1).EventV2 = InData(26) & "mV"
                EventRecord(Count - 1).EventV3 = InData(27) & "mV"
                EventRecord(Count - 1).EventV4 = InData(28) & "mV"
                EventRecord(Count - 1).EventV5 = InData(29) & "mV"
                EventRecord(Count - 1).EventV6 = InData(30) & "mV"
                EventRecord(Count - 1).EventV7 = InData(31) & "mV"
                EventRecord(Count - 1).EventV8 = InData(32) & "mV"
                EventRecord(Count - 1).EventTemp1 = Common_HPE100_8.GetMonitorValue(InData(33), 1) & "℃"
                EventRecord(Count - 1).EventTemp2 = Common_HPE100_8.GetMonitorValue(InData(34), 1) & "℃"
                EventRecord(Count - 1).EventTemp3 = Common_HPE100_8.GetMonitorValue(InData(35), 1) & "℃"
                EventRecord(Count - 1).EventTemp4 = Common_HPE100_8.GetMonitorValue(InData(36), 1) & "℃"
                EventRecord(Count - 1).EventMOSTemp = Common_HPE100_8.GetMonitorValue(InData(37), 1) & "℃"
                EventRecord(Count - 1).EventETemp = Common_HPE100_8.GetMonitorValue(InData(38), 1) & "℃"
                ' With Point -1, GetMonitorValue returns the signed value as text, which IIf
                ' converts to Boolean. So 0 shows 关闭 or Close, and any other number shows 开启 or
                ' Open.
                EventRecord(Count - 1).ChargingMOS = IIf(Common_HPE100_8.GetMonitorValue(InData(39), -1), If(Language = _Language.Chinese, "开启", "Open"), If(Language = _Language.Chinese, "关闭", "Close"))
                EventRecord(Count - 1).DischargeMOS = IIf(Common_HPE100_8.GetMonitorValue(InData(40), -1), If(Language = _Language.Chinese, "开启", "Open"), If(Language = _Language.Chinese, "关闭", "Close"))
                EventRecord(Count - 1).HeatingState = IIf(Common_HPE100_8.GetMonitorValue(InData(41), -1), If(Language = _Language.Chinese, "开启", "Open"), If(Language = _Language.Chinese, "关闭", "Close"))
                ' ReadEventOne is raised before ReadHistotyNum is updated, so during the handler
                ' that counter still holds the previous number of records.
                RaiseEvent ReadEventOne()
                ReadHistotyNum = Count
                ' Cancel ends the loop after the current record: ReadOverEvent is raised and True
                ' returned. The reordering below is skipped, and unread slots of EventRecord keep
                ' their default values.
                If CancelFlag = True Then
                    RaiseEvent ReadOverEvent()
                    CancelFlag = False
                    Result = True
                    Return Result
                End If
            Next
            ' Final ordering: with fewer than 200 records, or with index 0, the whole array is
            ' reversed. Otherwise the two runs on either side of EventIndex are reversed
            ' separately. With 200 records and EventIndex 50, slots 0 to 49 and slots 50 to 199
            ' are each reversed in place.
            If ReadNum < 200 Then
                Array.Reverse(EventRecord)
            Else
                If EventIndex = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, EventIndex)
                    Array.Reverse(EventRecord, EventIndex, ReadNum - EventIndex)
                End If
            End If
            RaiseEvent ReadOverEvent()
            Result = True
        Catch ex As Exception

        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Reads one fixed-size record in a single frame. The request starts at StartAddr + Index *
    ''' DataLeng and asks for DataLeng registers, 42 by default. It makes up to three attempts of
    ''' 2000 ms each, and ComData_Err mirrors the result.
    ''' </summary>
    Public Function ReadWriteDataHistory(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal HorB As UInt16, ByVal Index As UInt16, Optional ByVal StartAddr As Integer = 0, Optional ByVal DataLeng As UInt16 = 42, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        NorleNix.Common.debugPrint("#############880 波特率" & COM.BaudRate & "停止位" & COM.StopBits, False)
        '禁用 Err 错误信息
        NorleNix.Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        Dim SendData() As Byte
        Dim PosL, Count, InitialMaxNum, DataIndex As UInt16
        Dim Ok As Boolean
        ReadWriteDataHistory = False
        DataIndex = 0
        PosL = 0 '读的时候，0位置刚好是字节数
        Dim TempFunNum As Short '轮训机制，连续几次失败才当失败，
        TempFunNum = 3
        'ByteNumTemp 用作读时候表示数据在第几字节开始读
        Dim ByteNumTemp As Byte
        ByteNumTemp = 4
        On Error GoTo Error_Handler
        Com_Hold = True '对下位机
        Dim OnceMaxOne As UInt16
        Do
            If USB_Com = True Then
                OnceMaxOne = 93
                '单片机收到数据立马处理，处理完立马回复，必须在1s内及时回复，否则USB会读取到上一次数据，导致实际应答和发送Index不一致，连续失败，控制器会报通讯失败
                '下位机async命令需要回复，return命令不会回复，USB传输用批次号控制，批次号要与下位机传回来数据一致，否则实测直接丢掉数据， 1字节批次号
                If YzCode = &HFF Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                OnceMaxOne = 120
            End If
            InitialMaxNum = DataLeng
            Do
                Ok = False
                If Com_Err Then
                    GoTo Error_Handler
                End If

                ' Function codes other than 0x14, 3 and 4 leave ByteNum at 0. The request is then
                ' sent and False returned without waiting for a reply.
                If ByteNum = 0 Then
                    If FunNum = &H14 Then
                        ' Function 0x14 example: 42 registers expect 90 bytes, with 84 data bytes
                        ' starting at byte 4.
                        ByteNum = InitialMaxNum * 2 + 6
                        PosL = InitialMaxNum * 2
                        ByteNumTemp = 4
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ByteNum = InitialMaxNum * 2 + 5
                        PosL = ByteNum - 5 'PosL 后面统一表示有效数据的字节数
                        ByteNumTemp = 3
                    End If
                End If

                ReDim SendData(7)
                SendData(0) = Addr
                SendData(1) = FunNum '01H – Read Relay Output Status（读开关量输出）
                ' Index * DataLeng is computed in UInt16, so record offsets must stay below 65536;
                ' a larger product raises and ends the read through Error_Handler. Record 10 of 42
                ' registers starts 420 registers past StartAddr.
                SendData(2) = (StartAddr + Index * DataLeng) >> 8
                SendData(3) = (StartAddr + Index * DataLeng) And &HFF
                SendData(4) = InitialMaxNum >> 8
                SendData(5) = InitialMaxNum And &HFF
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                SendData(6) = CRCL '校验低字节
                SendData(7) = CRCH '校验高字节

                If USB_Com = True Then
                    If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '第一个Addr的作用暂定流水号用，
                        Threading.Thread.Sleep(5)
                        If USB_HID_HPE100_8.WriteReport(SendData) = 0 Then '再发一次
                            GoTo Error_Handler
                        End If
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer() '上一次如果成功会读完每一字节，这个没有必要吧，实际轮训时候没有应答，这样第二次还是整个累加0
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, 8)
                End If

                '只发送通知对方设置参数
                If ByteNum = 0 Then
                    Return Ok
                End If
                ReDim SendData(ByteNum - 1)
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If USB_Com = True Then
                    While Tmr_Rxd_Flag = False
                        If USB_HID_HPE100_8.ReadReport(SendData) = True Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else
                    While Tmr_Rxd_Flag = False
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(SendData, 0, ByteNum)
                    End If
                End If

                CRCH = &HFF
                CRCL = &HFF
                For Count = 0 To ByteNum - 3
                    Calc_CRC(SendData(Count))
                    Application.DoEvents()
                Next
                ' DataIndex stays 0 for the single frame, so InData is resized to exactly DataLeng
                ' words and the record decodes from InData(0).
                ReDim Preserve InData(PosL / 2 - 1 + DataIndex) '后面地址一直递增5会多宽，ReDim保持原有值不会多次重新初始化每次都累加实际没有用

                If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then
                    If FunNum = 1 Then
                        For Count = 0 To PosL - 1
                            RealTimeData(Count) = SendData(Count + ByteNumTemp)
                        Next
                    Else
                        For Count = 0 To PosL - 1 Step 2
                            InData(Count \ 2 + DataIndex) = SendData(Count + ByteNumTemp)
                            InData(Count \ 2 + DataIndex) <<= 8
                            InData(Count \ 2 + DataIndex) += SendData(Count + ByteNumTemp + 1)
                        Next
                    End If
                    Ok = True
                End If

                If Not Ok Then
                    TempFunNum = TempFunNum - 1 '失败几次才算失败如果是2 的话，1 0
                    If TempFunNum > 0 Then
                        Continue Do
                    End If
                End If
                Exit Do
            Loop
            ' With the default 42 registers the first test holds, and the loop ends after one
            ' frame.
            If DataLeng <= OnceMaxOne Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then
                Exit Do
            End If
            DataIndex += OnceMaxOne
            DataLeng -= OnceMaxOne
            ByteNum = 0
        Loop
Error_Handler:
        If Not Ok Then
            ComData_Err = True
            debugConnectionPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ComData_Err = True", False)
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWriteDataHistory = Ok
    End Function
    ''' <summary>
    ''' Picks one of three single strings by the current language, in the same order as
    ''' GetDisplayStr.
    ''' </summary>
    Private Function GetString(ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String) As String
        If Language = _Language.Chinese Then
            Return str_C
        ElseIf Language = _Language.Taiwan Then
            Return str_TW
        Else
            Return str_E
        End If
    End Function
    ''' <summary>
    ''' Writes 0 with function 6, first to EventAddr and then to EventAddr + 1, stopping at the
    ''' first failed write. The address byte is 0 over serial; over USB, ReadWriteData replaces it
    ''' with the sequence byte.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If Not (ReadWriteData(0, 6, EventAddr, 0)) Then
            ClearEvent = False
            Exit Function
        End If
        If Not (ReadWriteData(0, 6, EventAddr + 1, 0)) Then
            ClearEvent = False
            Exit Function
        End If
        RaiseEvent Clear_Event()
        ClearEvent = True
    End Function
    '读取PC机密码
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at Addr_Config_Module into ContrPassword and compares it with
        ' SoftPassword. A match needs no dialog; otherwise the InPW dialog decides, with OK
        ' counting as correct. A failed read gives 通讯失败 without showing anything.
        Dim Pw As InPW
        If Not (ReadWriteData(ModAddr, &H3, Addr_Config_Module + &H0, &H1)) Then
            ReadModulePassword = ReadPWResult.通讯失败
            Exit Function
        End If
        ContrPassword = InData(0)
        If ContrPassword <> SoftPassword Then
            Pw = New InPW '弹框窗口自动释放
            If Pw.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReadModulePassword = ReadPWResult.密码正确
            Else
                ReadModulePassword = ReadPWResult.密码错误
            End If
        Else
            ReadModulePassword = ReadPWResult.密码正确
        End If
    End Function
    '传的64的字节 超出只取前16个字节
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 16)
        ' sender is late-bound and needs Text and SelectionStart members. Length is counted in
        ' bytes of Encoding.Default, the system ANSI code page, so one character may take more
        ' than one byte.
        Dim SelStart As Integer, LenNum As Integer, MaxLen As Integer
        If Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            SelStart = sender.SelectionStart
            MaxLen = Int(MaxByte / 2)
            ' Searches prefix lengths from MaxByte / 2 upward. With MaxByte 16 and ten two-byte
            ' characters, the 8-character prefix is exactly 16 bytes and is kept. If one more
            ' character takes a prefix from 15 to 17 bytes, the shorter prefix is kept. The caret
            ' is then put back at its old position.
            For LenNum = MaxLen To MaxByte
                If Encoding.Default.GetBytes(Left(sender.Text, LenNum)).Length = MaxByte Then
                    sender.Text = Left(sender.Text, LenNum)
                    sender.SelectionStart = SelStart
                    Exit Sub
                ElseIf Encoding.Default.GetBytes(Left(sender.Text, LenNum)).Length > MaxByte Then
                    sender.Text = Left(sender.Text, LenNum - 1)
                    sender.SelectionStart = SelStart
                    Exit Sub
                End If
            Next
        End If
    End Sub
    '截取数字
    Public Function GetsNumber(ByVal str As String)
        ' Collects the decimal digits of str, in order, into one Integer. "a1b2c3" gives 123,
        ' "x007" gives 7, and a string with no digits gives 0. Each step joins text and converts
        ' it back to Integer, so more digits than an Integer holds raise an overflow. The result
        ' is typed Object.
        Dim TLen As Integer
        Dim TNum As Integer
        Dim StrS As String
        Dim i As Integer
        TLen = Len(str)
        For i = 1 To TLen
            StrS = Mid(str, i, 1)
            '数字0~9asc码30~39
            If Asc(StrS) <= 57 And Asc(StrS) >= 48 Then
                TNum = TNum & Val(StrS)  '通过Val函数把字符型转成数值型,然后和前边的合并.
            End If
        Next
        GetsNumber = TNum
    End Function
    Public Function Cint16(ByVal Data As UInt16) As Short '888 提取过来
        ' Reinterprets a 16-bit pattern as signed: 65535 becomes -1, 32768 becomes -32768, and
        ' 32767 stays as it is.
        If Data >= 32768 Then Return Data - 65536 Else Return Data
    End Function
    Public Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' 0x7FFF and 0x7FFE are shown as ++++ and #### unless OnlyValue is True. Otherwise the
        ' value is read as signed and scaled by Point decimal places: 0xFF9C with Point 1 gives
        ' "-10.0". Any other Point gives the plain signed integer.
        If monitorValue = &H7FFF And Not OnlyValue Then
            Return "++++"
        End If
        If monitorValue = &H7FFE And Not OnlyValue Then
            Return "####"
        End If
        If Point = 1 Then
            Return Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(Cint16(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(Cint16(monitorValue) / 1000, "0.000")
        Else
            Return Cint16(monitorValue)
        End If
    End Function
    '将U16->int[display.cpp]
    Public Function GetMonitorValueU(ByVal monitorValue As Integer, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' The sentinel test runs on the raw Integer before Cint16. Cint16 takes only 0 to 65535; a
        ' value outside that range raises on the conversion to UInt16. For example, 65436 with
        ' Point 2 gives "-1.00".
        If monitorValue = &H7FFF And Not OnlyValue Then
            Return "++++"
        End If
        If monitorValue = &H7FFE And Not OnlyValue Then
            Return "####"
        End If
        monitorValue = Cint16(monitorValue)
        If Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function
    '将U16->int[display.cpp]
    Public Function GetMonitorValueUC(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        ' Unsigned variant with no sign conversion, so 65436 with Point 1 gives "6543.6".
        If monitorValue = &H7FFF And Not OnlyValue Then
            Return "++++"
        End If
        If monitorValue = &H7FFE And Not OnlyValue Then
            Return "####"
        End If
        If Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function
    Public Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        ' Flag 1 gives only the Celsius text, with a space before °C. Otherwise both units are
        ' shown, Fahrenheit as 32 + 1.8 × the signed value formatted with "###", so 25 gives "25°C
        ' , 77°F". A sentinel is repeated in both places. The value is taken as whole degrees,
        ' with no decimal scaling.
        If Flag = 1 Then '只显示摄氏度 传入的值必须显示
            Return GetMonitorValue(TempValue) & " °C"
        ElseIf GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
            Return GetMonitorValue(TempValue) & "°C" & Space(1) & "," & Space(1) & GetMonitorValue(TempValue) & "°F"
        Else
            Return GetMonitorValue(TempValue) & "°C" & Space(1) & "," & Space(1) & Format(32 + Cint16(TempValue) * 1.8, "###") & "°F"
        End If
    End Function
    '获取压力值 用统一处理DisconnetPressUnit(ConvertVal).ToString写法税后 530&090 需要显示一位小数，其他控制器 显示2位小数ShortFlag 控制 write 控制是否显示，导入导出文件是否有处理导入导出，所有涉及到的地方注意修改
    Public Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False) As String
        ' kPa comes from GetMonitorValue, signed and unscaled. Bar is PressValue / 100 and psi is
        ' PressValue × 0.145, both from the unsigned value. So 200 gives "200kPa , 2.00 bar ,
        ' 29.00 psi", or with ShortFlag "2.0 bar , 29.0 psi". Flag 1 gives only the kPa text.
        If Flag = 1 Then
            Return GetMonitorValue(PressValue) & " kPa"
        ElseIf GetMonitorValue(PressValue) = "++++" Or GetMonitorValue(PressValue) = "####" Then
            Return GetMonitorValue(PressValue) & "kPa" & Space(1) & "," & Space(1) & GetMonitorValue(PressValue) & " bar" & Space(1) & "," & Space(1) & GetMonitorValue(PressValue) & " psi"
        Else
            If ShortFlag Then
                Return GetMonitorValue(PressValue) & "kPa" & Space(1) & "," & Space(1) & Format(PressValue / 100, "0.0") & " bar" & Space(1) & "," & Space(1) & Format(PressValue * 0.145, "0.0") & " psi"
            Else
                Return GetMonitorValue(PressValue) & "kPa" & Space(1) & "," & Space(1) & Format(PressValue / 100, "0.00") & " bar" & Space(1) & "," & Space(1) & Format(PressValue * 0.145, "0.00") & " psi"
            End If
        End If
    End Function
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional ByVal OnlyValue As Boolean = False) As String
        ' Joins two words into a signed 32-bit value, with H16 as the high word. The shift wraps,
        ' so H16 0xFFFF and L16 0xFF38 give -200. 0x7FFFFFFF and 0x7FFFFFFE become ++++ and ####
        ' unless OnlyValue is True, and the result is text in either case.
        If ((CInt(H16) << 16) + L16) = &H7FFFFFFF And Not OnlyValue Then
            Return "++++"
        End If
        If ((CInt(H16) << 16) + L16) = &H7FFFFFFE And Not OnlyValue Then
            Return "####"
        End If
        Return (CInt(H16) << 16) + L16
    End Function
    '16位有符号数转为无符号16位数
    Public Function Cuint16(ByVal Data As Short) As UInt16 '888
        ' Inverse of Cint16: -1 gives 65535 and -32768 gives 32768.
        If Data < 0 Then Return &H10000 + Data Else Return Data
    End Function

    ''' <summary>
    ''' Widens the drop-down to fit the widest trimmed item text in the combo's font. A scrollbar
    ''' width is added when there are more items than MaxDropDownItems. It never narrows below the
    ''' current DropDownWidth, and an exception while measuring keeps the width found so far.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim width As Short = Com.DropDownWidth
        Dim strItem As String
        Dim newWidth As Short = 0
        Dim g As Graphics
        Dim font As Font
        Dim vertscrollbarwidth As Integer
        font = Com.Font
        g = Com.CreateGraphics()
        vertscrollbarwidth = IIf(Com.Items.Count > Com.MaxDropDownItems,
            System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each strItem In Com.Items
                If Not strItem Is Nothing Then
                    Dim size As SizeF = g.MeasureString(strItem.Trim(), font)
                    newWidth = CType(size.Width + vertscrollbarwidth, Short)
                    If width < newWidth Then
                        width = newWidth
                    End If
                End If
            Next
            Com.DropDownWidth = width
        Catch ex As Exception
            Com.DropDownWidth = width
        End Try
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Tests the bit given by the low 4 bits of d1. D 0x0012 with d1 4 gives True, since 0x12
    ''' &gt;&gt; 4 = 1. With d1 17 it tests bit 1, which is also True.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return IIf((D >> (d1 And &HF) And &H1) = 1, True, False)
    End Function
    ''' <summary>
    ''' A set bit shows the closed-switch image and a clear bit the open-switch image.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Green when the bit is set, gray when clear. Unlike SetLed, this never changes Visible.
    ''' </summary>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Green_Ulight
        Else
            Pbox.Image = My.Resources.Gray_ULight
        End If
    End Sub

    '每次日志大于512k删除之前的，创建新的日志
    Public Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        ' Both files sit in the all-users application data folder. A file over 512 KiB (524288
        ' bytes) is copied to its own name followed by a yyyyMMddHHmmss stamp and .txt. It is then
        ' emptied before the new line is appended.
        Dim logFilePath As String = ""
        Dim exceptionPath As String = ""
        If exceptionFlag Or debugLogFile Then
            logFilePath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Log.txt"
            exceptionPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Error.txt"
        End If
        ' Exception path: FileLen raises when Error.txt does not exist yet, and the Catch then
        ' skips both appends, so this branch writes only once that file exists. The same message
        ' also goes to Log.txt if that file exists.
        If exceptionFlag And debugException Then
            System.Diagnostics.Debug.Print(msg)
            Try
                If FileLen(exceptionPath) > 512 * 1024 Then
                    FileCopy(exceptionPath, exceptionPath & Format(Now, "yyyyMMddHHmmss").ToString() & ".txt")
                    System.IO.File.Create(exceptionPath).Dispose()
                End If
                System.IO.File.AppendAllText(exceptionPath, msg & vbCrLf)
                If System.IO.File.Exists(logFilePath) Then
                    If FileLen(logFilePath) > 512 * 1024 Then
                        FileCopy(logFilePath, logFilePath & Format(Now, "yyyyMMddHHmmss").ToString() & ".txt")
                        System.IO.File.Create(logFilePath).Dispose()
                    End If
                    System.IO.File.AppendAllText(logFilePath, msg & vbCrLf)
                End If
            Catch ex As Exception
            End Try
        Else
            ' Ordinary path: nothing at all happens when debugFlag is off. Only debug output is
            ' produced when debugLogFile is off. Log.txt is appended to only if it already exists;
            ' this method never creates it from nothing.
            If debugFlag = False Then
                Exit Sub
            End If
            System.Diagnostics.Debug.Print(msg)
            If debugLogFile = False Then
                Exit Sub
            End If
            Try
                If System.IO.File.Exists(logFilePath) Then
                    If FileLen(logFilePath) > 512 * 1024 Then
                        FileCopy(logFilePath, logFilePath & Format(Now, "yyyyMMddHHmmss").ToString() & ".txt")
                        System.IO.File.Create(logFilePath).Dispose()
                    End If
                    System.IO.File.AppendAllText(logFilePath, msg & vbCrLf)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Each byte becomes two uppercase hex digits preceded by a space, so {&amp;H1, &amp;HAB} gives
    ''' " 01 AB". An empty array gives an empty string.
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim hexString As String
        Dim strTemp As String
        strTemp = ""
        hexString = ""
        If Not data Is Nothing And (data.Length > 0) Then
            For Each b As Byte In data
                strTemp = Hex(b)
                If strTemp.Length = 1 Then
                    strTemp = "0" & (strTemp)
                End If
                hexString = hexString & " " & strTemp
            Next
        End If
        Return hexString
    End Function

    ''' <summary>
    ''' 配置项中的字符串：从 start 起 count 个寄存器，每个寄存器两个字符（flag 为 False 时低字节在前），去掉末尾的空字符和空格
    ''' </summary>
    Public Function stringFromConfig(ByVal cfg As BigConfig, ByVal start As Integer, ByVal count As Integer, ByVal flag As Boolean) As String
        ' Register 0x4241 gives "AB" with flag False and "BA" with flag True. Bytes above 127
        ' decode as '?' under ASCII.
        Dim b As New List(Of Byte)
        For i As Integer = start To start + count - 1
            Dim v As UInt16 = cfg.ConfigList(i).IndataValue
            If flag Then
                b.Add(v >> 8) : b.Add(v And &HFF)
            Else
                b.Add(v And &HFF) : b.Add(v >> 8)
            End If
        Next
        ' TrimEnd removes only trailing NULs and spaces, so spaces inside the text stay.
        Return Encoding.ASCII.GetString(b.ToArray).TrimEnd(ChrW(0), " "c)
    End Function

    ''' <summary>
    ''' 字符串存入配置项：每个寄存器两个字符，低字节在前，不足补 0，超出截断
    ''' </summary>
    Public Sub string2Config(ByVal s As String, ByVal cfg As BigConfig, ByVal start As Integer, ByVal count As Integer)
        ' "ABC" with count 3 gives 0x4241, 0x0043 and 0x0000, which stringFromConfig with flag
        ' False reads back as "ABC". Non-ASCII characters are stored as '?' (0x3F).
        Dim b() As Byte = Encoding.ASCII.GetBytes(s)
        For i As Integer = 0 To count - 1
            Dim lo As UInt16 = If(2 * i < b.Length, b(2 * i), 0)
            Dim hi As UInt16 = If(2 * i + 1 < b.Length, b(2 * i + 1), 0)
            cfg.ConfigList(start + i).IndataValue = (hi << 8) Or lo
        Next
    End Sub

End Module
