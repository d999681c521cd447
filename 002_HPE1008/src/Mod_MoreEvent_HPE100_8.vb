Imports HPE100.Common
''' <summary>
''' 黑匣子记录：大记录（20000 起：总数、索引、每条 20 个寄存器）和小记录（24000 起：总数、索引、每条 10 个寄存器），
''' 读法和 ReadEventlog 一样，清除和 ClearEvent 一样（总数、索引写 0）。
''' </summary>
Module Mod_MoreEvent_HPE100_8
    ''' <summary>
    ''' Each record area starts with two registers, the record count and the index, and the records
    ''' follow at base + 2.
    ''' </summary>
    Public Const MoreEventRecord_BigAddr As UInt16 = 20000
    Public MoreEventRecord_SmallAddr As UInt16 = 24000

    ''' <summary>
    ''' Every field is already formatted for display with its unit; the raw register values are not
    ''' kept.
    ''' </summary>
    Structure _MoreEventRecord_Big
        Dim EventTime As String
        Dim EventVolt As String
        Dim EventCurrent As String
        Dim EventSOC As String
        Dim EventSOH As String
        Dim EventLeft As String
        Dim EventLoop As String
        Dim EventMaxV As String
        Dim EventMinV As String
        Dim EventMaxT As String
        Dim EventMinT As String
        Dim EventMOSTemp As String
        Dim EventETemp As String
        Dim EventWarn As String
        Dim EventProtect As String
        Dim EventFault As String
        Dim ChargingMOS As String
        Dim DischargeMOS As String
        Dim HeatingState As String
        Dim EventState As String
    End Structure

    Structure _MoreEventRecord_Small
        Dim EventTime As String
        Dim EventVolt As String
        Dim EventCurrent As String
        Dim EventSOC As String
        Dim EventMaxV As String
        Dim EventMinV As String
        Dim EventMaxT As String
        Dim EventMinT As String
    End Structure

    ''' <summary>
    ''' These start empty rather than Nothing and are replaced as a whole after each completed read
    ''' or clear.
    ''' </summary>
    Public MoreEventRecord_Big() As _MoreEventRecord_Big = {}
    Public MoreEventRecord_Small() As _MoreEventRecord_Small = {}

    ''' <summary>
    ''' 大记录读完（小记录读完由 Main_BigCycle 发 ReadMoreOverEvent_Small）
    ''' </summary>
    Public Event ReadMoreOverEvent_Big()

    '读大记录
    Public Function ReadMoreEventlog_Big() As Boolean
        Dim ReadNum, EventIndex As Integer
        ' A failed count read returns False and leaves the previous records in place.
        If Not ReadCount(MoreEventRecord_BigAddr, ReadNum, EventIndex) Then Return False
        ' With no records, the list is emptied and the done event is still raised.
        If ReadNum = 0 Then
            MoreEventRecord_Big = New _MoreEventRecord_Big() {}
            RaiseEvent ReadMoreOverEvent_Big()
            Return True
        End If
        Dim Rec(ReadNum - 1) As _MoreEventRecord_Big
        For Count As Integer = 1 To ReadNum
            ' Record Count - 1 is requested as 20 registers from base + 2. A failure returns
            ' False, leaving MoreEventRecord_Big unchanged and raising no event.
            If Not ReadWriteDataHistory(ModAddr, &H3, 1, Count - 1, MoreEventRecord_BigAddr + 2, 20) Then Return False
            ' The percentage is an integer; for example, record 3 of 8 gives 300 \ 8 = 37.
            ProgressBar.Value = Count * 100 \ ReadNum
            With Rec(Count - 1)
                .EventTime = RecordTime()
                ' InData(0) to InData(2) hold the time. The voltage is in 0.01 V, so 5230 becomes
                ' 52.30V.
                .EventVolt = Format(InData(3) / 100, "0.00") & "V"
                .EventCurrent = Format(Cint16(InData(4)) / 100, "0.00") & "A"
                ' SOC and SOH are in 0.1 %, so 875 becomes 87.5%.
                .EventSOC = Format(InData(5) / 10, "0.0") & "%"
                .EventSOH = Format(InData(6) / 10, "0.0") & "%"
                .EventLeft = Format(InData(7) / 100, "0.00") & "Ah"
                .EventLoop = InData(8)
                .EventMaxV = InData(9) & "mV"
                .EventMinV = InData(10) & "mV"
                ' All four temperatures go through GetMonitorValue with 1 before the unit is
                ' added.
                .EventMaxT = GetMonitorValue(InData(11), 1) & "℃"
                .EventMinT = GetMonitorValue(InData(12), 1) & "℃"
                .EventMOSTemp = GetMonitorValue(InData(13), 1) & "℃"
                .EventETemp = GetMonitorValue(InData(14), 1) & "℃"
                ' Each set bit of the word becomes one name; see BitNames.
                .EventWarn = BitNames(InData(15), Warn_C, Warn_E)
                .EventProtect = BitNames(InData(16), Protect_C, Protect_E)
                .EventFault = BitNames(InData(17), Fault_C, Fault_E)
                '与状态字 8 相同：位 2 充电MOS，位 1 放电MOS，位 3 加热
                .ChargingMOS = OnOff(BitDataN(InData(18), 2))
                .DischargeMOS = OnOff(BitDataN(InData(18), 1))
                .HeatingState = OnOff(BitDataN(InData(18), 3))
                ' The state code indexes the CFD tables, where 1 is standby.
                .EventState = GetDisplayStr(CFD_C, CFD_TW, CFD_E, InData(19))
            End With
            ' The flag is consumed here, so the next read is not cancelled at once; the records
            ' read so far are still sorted and published.
            If CancelFlag Then
                CancelFlag = False
                Exit For
            End If
        Next
        ' Puts the newest record first before the array replaces the public list.
        SortRecords(Rec, EventIndex)
        MoreEventRecord_Big = Rec
        RaiseEvent ReadMoreOverEvent_Big()
        Return True
    End Function

    '读小记录（addr 为总数所在地址）
    Public Function ReadMoreEventlog_Small(ByVal addr As UInt16) As Boolean
        Dim ReadNum, EventIndex As Integer
        If Not ReadCount(addr, ReadNum, EventIndex) Then Return False
        If ReadNum = 0 Then
            MoreEventRecord_Small = New _MoreEventRecord_Small() {}
            ' Unlike the big read, no event is raised here.
            Return True
        End If
        Dim Rec(ReadNum - 1) As _MoreEventRecord_Small
        For Count As Integer = 1 To ReadNum
            ' Small records are 10 registers: the time in 0 to 2, then voltage, current, SOC, max
            ' and min cell voltage, and max and min temperature.
            If Not ReadWriteDataHistory(ModAddr, &H3, 1, Count - 1, addr + 2, 10) Then Return False
            ProgressBar.Value = Count * 100 \ ReadNum
            With Rec(Count - 1)
                .EventTime = RecordTime()
                .EventVolt = Format(InData(3) / 100, "0.00") & "V"
                .EventCurrent = Format(Cint16(InData(4)) / 100, "0.00") & "A"
                .EventSOC = Format(InData(5) / 10, "0.0") & "%"
                .EventMaxV = InData(6) & "mV"
                .EventMinV = InData(7) & "mV"
                .EventMaxT = GetMonitorValue(InData(8), 1) & "℃"
                .EventMinT = GetMonitorValue(InData(9), 1) & "℃"
            End With
            If CancelFlag Then
                CancelFlag = False
                Exit For
            End If
        Next
        SortRecords(Rec, EventIndex)
        MoreEventRecord_Small = Rec
        Return True
    End Function

    '清除大、小记录：总数和索引写 0
    Public Function ClearMoreEvent() As Boolean
        ' Both areas are cleared by writing 0 to the count (base) and the index (base + 1) with
        ' function 6, a single-register write.
        For Each a As UInt16 In {MoreEventRecord_BigAddr, MoreEventRecord_SmallAddr}
            ' The first failed write returns False; the local lists are emptied only after all
            ' four writes succeed.
            If Not ReadWriteData(0, 6, a, 0) Then Return False
            If Not ReadWriteData(0, 6, a + 1, 0) Then Return False
        Next
        MoreEventRecord_Big = New _MoreEventRecord_Big() {}
        MoreEventRecord_Small = New _MoreEventRecord_Small() {}
        Return True
    End Function

    '总数和索引
    Private Function ReadCount(ByVal addr As UInt16, ByRef ReadNum As Integer, ByRef EventIndex As Integer) As Boolean
        If Not ReadWriteData(ModAddr, &H3, addr, 2) Then Return False
        ' The count sets how many records are read, and the index only feeds SortRecords.
        ReadNum = InData(0)
        EventIndex = InData(1)
        Return True
    End Function

    '时间：每个寄存器低字节在前，年、月、日、时、分、秒
    Private Function RecordTime() As String
        ' For example, InData(0) = &H0518 gives low byte 24 and high byte 5, so the string starts
        ' 2024-05; the century is fixed at 20.
        Return "20" & Format(InData(0) Mod 256, "00") & "-" & Format(InData(0) >> 8, "00") & "-" & Format(InData(1) Mod 256, "00") & " " &
            Format(InData(1) >> 8, "00") & ":" & Format(InData(2) Mod 256, "00") & ":" & Format(InData(2) >> 8, "00")
    End Function

    '最新的在前：索引为 0 时整体倒序，否则索引前后两段各自倒序（同 ReadEventlog）
    Private Sub SortRecords(ByVal Rec As Array, ByVal EventIndex As Integer)
        ' With 5 records and index 2, r0 r1 | r2 r3 r4 becomes r1 r0 r4 r3 r2, and an index past
        ' the end is treated like 0. Rec is reversed in place, so the caller's array changes.
        If EventIndex = 0 Or EventIndex >= Rec.Length Then
            Array.Reverse(Rec)
        Else
            Array.Reverse(Rec, 0, EventIndex)
            Array.Reverse(Rec, EventIndex, Rec.Length - EventIndex)
        End If
    End Sub

    Private Function BitNames(ByVal Word As UInt16, ByVal Str_C() As String, ByVal Str_E() As String) As String
        Dim s As String = ""
        For i As Integer = 0 To 15
            ' A set bit i reads entry i, so each table needs an entry for every bit that can be
            ' set; the names keep a trailing 、.
            If BitDataN(Word, i) Then s &= If(Language = _Language.Chinese, Str_C(i), Str_E(i)) & "、"
        Next
        ' A word with no bits set reads 无 or None.
        If s = "" Then s = If(Language = _Language.Chinese, "无", "None")
        Return s
    End Function

    Private Function OnOff(ByVal b As Boolean) As String
        If Language = _Language.Chinese Then Return If(b, "开启", "关闭")
        ' The English text uses Open for on and Close for off.
        Return If(b, "Open", "Close")
    End Function
End Module
