' Polls the battery monitor's current readings once a second and turns each reading into a record
' that is kept in memory and, when enabled, also written as a row of an hourly CSV file.
' initTimer_RealTime creates the timer, the list and the row counter once, and startTimer_RealTime
' must follow before any tick happens; stopTimer_RealTime also runs whenever Common raises
' Ev_LinkClosed. Each tick goes through OnRealTimeEvent, which stops on a communication error,
' picks the file and header, and calls AddrealTimeList to decode the BitData flags and
' RealTimeData values into a _RealTimeEventRecord and its CSV line. isWriteFile, num_realTimeLog
' and realTimeList are module state shared by these methods.
Imports System.IO
Imports System.Text
Imports System.Timers
Imports HPE100.Common

Module Mod_RealTimeEvent_HPE100_8

    ''' <summary>
    ''' Created only by initTimer_RealTime; start, stop, Enabled and the tick handler all assume it
    ''' is not Nothing.
    ''' </summary>
    Dim timer_RealTime As Timers.Timer '创建timer
    ''' <summary>
    ''' Read on every tick by both OnRealTimeEvent and AddrealTimeList, so toggling it takes effect
    ''' on the next tick.
    ''' </summary>
    Public isWriteFile As Boolean = False '是否记录保存文件
    ''' <summary>
    ''' Number of rows written since the last new file or init; zero marks the first write of a
    ''' session.
    ''' </summary>
    Public num_realTimeLog As Integer '实时日志条数
    ''' <summary>
    ''' Grows by one record per tick whether or not a file is written; nothing in this module
    ''' removes items.
    ''' </summary>
    Public realTimeList As List(Of _RealTimeEventRecord)  '实时数据集合

    Public Sub initTimer_RealTime()
        ' A second call while a timer exists does nothing, so the list and counter keep their
        ' contents.
        If IsNothing(timer_RealTime) Then
            ' Interval of 1000 ms; the timer is created stopped and only runs after
            ' startTimer_RealTime.
            timer_RealTime = New System.Timers.Timer(1000)
            '到达时间的时候执行事件； 
            AddHandler timer_RealTime.Elapsed, AddressOf OnRealTimeEvent
            '断开连接时和通讯失败一样停止记录
            AddHandler Common.Ev_LinkClosed, AddressOf stopTimer_RealTime
            '设置是执行一次（false）还是一直执行(true)；
            timer_RealTime.AutoReset = True

            ' Records and row numbering start over only when a new timer is built here.
            realTimeList = New List(Of _RealTimeEventRecord)  '实时数据
            num_realTimeLog = 0
        Else
        End If
    End Sub

    Public Sub disposeTimer_RealTime()
        ' initTimer_RealTime must have run first, or timer_RealTime is Nothing here. Afterwards it
        ' is Nothing again, so initTimer_RealTime makes a new timer.
        If timer_RealTime.Enabled Then timer_RealTime.Stop()
        timer_RealTime.Dispose()
        ' initTimer_RealTime adds this handler again on the next creation, so removing it here
        ' keeps the link-closed event from calling stopTimer_RealTime twice.
        RemoveHandler Common.Ev_LinkClosed, AddressOf stopTimer_RealTime
        timer_RealTime = Nothing
    End Sub

    Public Sub startTimer_RealTime()

        timer_RealTime.Start()
    End Sub

    Public Sub stopTimer_RealTime()
        If timer_RealTime.Enabled Then timer_RealTime.Stop()
    End Sub

    Public Function timer_RealTimeEnabled() As Boolean
        Return timer_RealTime.Enabled
    End Function

    '读取实时数据
    Public Sub OnRealTimeEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)

        ' Polling stops instead of logging stale data; it resumes only when startTimer_RealTime is
        ' called again.
        If (Common.ComData_Err) Or (Common.Com_Err) Then
            If timer_RealTime.Enabled Then timer_RealTime.Stop()
            Exit Sub
        End If

        If isWriteFile Then
            Try
                ' One folder per day under the application folder, created on first use.
                Dim fileName As String = Application.StartupPath & "\RealTimeLog\" & Date.Now.ToString("yyyy-MM-dd") & "\"
                If Not Directory.Exists(fileName) Then
                    My.Computer.FileSystem.CreateDirectory(fileName)
                End If

                ' Names the file after the current hour and the next one, so 14:30 gives
                ' "14-15.csv" and 23:10 gives "23-0.csv" because AddHours(1).Hour wraps to 0.
                fileName = fileName & Date.Now.Hour.ToString & "-" & Date.Now.AddHours(1).Hour.ToString & ".csv"

                If My.Computer.FileSystem.FileExists(fileName) = True Then
                    '如果已经存在，追加记录

                    Using sw As New StreamWriter(fileName, True, Encoding.UTF8)
                        ' An existing file with num_realTimeLog at zero means earlier rows came
                        ' from a previous session, so a row of bare commas is written to separate
                        ' them.
                        If num_realTimeLog = 0 Then
                            sw.WriteLine(",,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,,")
                        End If
                        sw.WriteLine(AddrealTimeList())
                    End Using
                Else
                    '或者全部重新写
                    num_realTimeLog = 0
                    Dim item() As String
                    ' Only 中文 and 繁体 get their own titles; every other language uses the English
                    ' array.
                    If Language = _Language.中文 Then
                        item = RealTimeEvent_Item_C
                    ElseIf Language = _Language.繁体 Then
                        item = RealTimeEvent_Item_TW
                    Else
                        item = RealTimeEvent_Item_E

                    End If
                    Using sw As New StreamWriter(fileName, False, Encoding.UTF8)  '相当于新建
                        Dim strTitle As String = ""
                        ' Each title is followed by a comma, matching the trailing comma of every
                        ' data row so the columns line up.
                        For Each title In item
                            strTitle = strTitle & title & ","
                        Next
                        sw.WriteLine(strTitle)
                        sw.WriteLine(AddrealTimeList())
                    End Using

                End If

            Catch ex As Exception
                ' Stopping the timer keeps a failing write from showing the same message once a
                ' second.
                timer_RealTime.Stop()
                MsgBox(ex.Message)
            End Try
        Else
            ' The returned line is empty here and ignored; the call is made so the record still
            ' reaches realTimeList.
            AddrealTimeList()
        End If

    End Sub



    ''' <summary>
    ''' Builds one record from the current BitData and RealTimeData, appends it to realTimeList and
    ''' returns its CSV line, or an empty string when isWriteFile is off.
    ''' </summary>
    Private Function AddrealTimeList() As String

        Dim record As New _RealTimeEventRecord
        ' 1-based position in realTimeList, independent of num_realTimeLog, which restarts with
        ' each new file.
        record.EventID = (realTimeList.Count + 1)
        record.EventDataTime = Date.Now.ToString

        Dim strList As New List(Of String)
        '报警
        record.EventWarn = ""
        Dim str As String
        ' Positions 0 to 14 of BitData(1) each map to one localized alarm name, added in bit
        ' order.
        If (BitState(BitData(1), 0) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体过压_告警))
        If (BitState(BitData(1), 1) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体欠压_告警))
        If (BitState(BitData(1), 2) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.总体过压_告警))
        If (BitState(BitData(1), 3) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.总体欠压_告警))
        If (BitState(BitData(1), 4) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电过流_告警))
        If (BitState(BitData(1), 5) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电过流_告警))
        If (BitState(BitData(1), 6) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电过温_告警))
        If (BitState(BitData(1), 7) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电过温_告警))
        If (BitState(BitData(1), 8) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电低温_告警))
        If (BitState(BitData(1), 9) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电低温_告警))
        If (BitState(BitData(1), 10) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.环境过温_告警))
        If (BitState(BitData(1), 11) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.环境低温_告警))
        If (BitState(BitData(1), 12) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.MOS过温_告警))
        If (BitState(BitData(1), 13) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.电量低_告警))
        If (BitState(BitData(1), 14) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体压差大))
        ' Names are joined with "、" rather than commas so the whole list stays in one CSV column;
        ' two alarms give "A、B、", none gives "".
        For Each str In strList
            record.EventWarn = record.EventWarn & str & "、"
        Next
        strList.Clear()

        '保护
        record.EventProtect = ""
        ' Positions 0 to 15 of BitData(4) are all used for protections, so the seventeenth comes
        ' from BitData(5).
        If (BitState(BitData(4), 0) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体过压_保护))
        If (BitState(BitData(4), 1) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体欠压_保护))
        If (BitState(BitData(4), 2) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.总体过压_保护))
        If (BitState(BitData(4), 3) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.总体欠压_保护))
        If (BitState(BitData(4), 4) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电过流_保护))
        If (BitState(BitData(4), 5) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电过流_保护))
        If (BitState(BitData(4), 6) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.短路_保护))
        If (BitState(BitData(4), 7) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电器高压_保护))
        If (BitState(BitData(4), 8) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电器反接_保护))
        If (BitState(BitData(4), 9) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电过温_保护))
        If (BitState(BitData(4), 10) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电过温_保护))
        If (BitState(BitData(4), 11) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电低温_保护))
        If (BitState(BitData(4), 12) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电低温_保护))
        If (BitState(BitData(4), 13) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.MOS过温_保护))
        If (BitState(BitData(4), 14) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.环境过温_保护))
        If (BitState(BitData(4), 15) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.环境低温_保护))
        If (BitState(BitData(5), 0) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.单体压差大_保护))
        For Each str In strList
            record.EventProtect = record.EventProtect & str & "、"
        Next
        strList.Clear()

        '故障
        record.EventFault = ""
        ' Faults use only positions 0 to 7 of BitData(7).
        If (BitState(BitData(7), 0) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.充电MOS故障))
        If (BitState(BitData(7), 1) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.放电MOS故障))
        If (BitState(BitData(7), 2) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.NTC故障))
        If (BitState(BitData(7), 3) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.电芯故障))
        If (BitState(BitData(7), 4) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.电流采样故障))
        If (BitState(BitData(7), 5) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.限流电路故障))
        If (BitState(BitData(7), 6) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.MOS管温度故障))
        If (BitState(BitData(7), 7) = True) Then strList.Add(Frm_Monitor.GetStr(Frm_Monitor.UseStr.环境温度传感器故障))
        For Each str In strList
            record.EventFault = record.EventFault & str & "、"
        Next

        ' Raw value in hundredths of a volt, so 5120 becomes "51.20V".
        record.EventVolt = Format(RealTimeData(1) / 100, "0.00") & "V"
        ' Entries 9 and 8 are combined by CU16toInt32 into one value in hundredths of an amp, so a
        ' combined 1050 gives "10.50A".
        record.EventCurrent = Format(CU16toInt32(RealTimeData(9), RealTimeData(8), False) / 100, "0.00") & "A"
        ' SOC and SOH are in tenths of a percent, so 985 gives "98.5%".
        record.EventSOC = Format(RealTimeData(5) / 10, "0.0") & "%"
        record.EventSOH = Format(RealTimeData(6) / 10, "0.0") & "%"
        ' Remaining and full capacity are in hundredths of an amp-hour, so 10000 gives "100.00Ah".
        record.EventLeft = Format(RealTimeData(2) / 100, "0.00") & "Ah"
        record.EventTotal = Format(RealTimeData(3) / 100, "0.00") & "Ah"
        record.EventLoop = CStr(RealTimeData(4))
        ' Cell voltages are written unscaled with a mV suffix.
        record.EventMaxV = CStr(RealTimeData(24)) & "mV"
        record.EventMinV = CStr(RealTimeData(25)) & "mV"
        record.EventMaxNum = CStr(RealTimeData(28))
        record.EventMinNum = CStr(RealTimeData(29))
        ' Temperatures go through GetMonitorValue before the ℃ suffix is added.
        record.EventMaxT = GetMonitorValue(RealTimeData(30), 1) & "℃"
        record.EventMinT = GetMonitorValue(RealTimeData(31), 1) & "℃"
        record.EventMaxTNum = CStr(RealTimeData(34))
        record.EventMinTNum = CStr(RealTimeData(35))

        ' Cells 1 to 8 come from consecutive entries 36 to 43.
        record.EventV1 = CStr(RealTimeData(36)) & "mV"
        record.EventV2 = CStr(RealTimeData(37)) & "mV"
        record.EventV3 = CStr(RealTimeData(38)) & "mV"
        record.EventV4 = CStr(RealTimeData(39)) & "mV"
        record.EventV5 = CStr(RealTimeData(40)) & "mV"
        record.EventV6 = CStr(RealTimeData(41)) & "mV"
        record.EventV7 = CStr(RealTimeData(42)) & "mV"
        record.EventV8 = CStr(RealTimeData(43)) & "mV"

        ' Entries 52 to 55 fill the columns titled temperature 1, temperature 2 and the two
        ' heating plate temperatures.
        record.EventTemp1 = GetMonitorValue(RealTimeData(52), 1) & "℃"
        record.EventTemp2 = GetMonitorValue(RealTimeData(53), 1) & "℃"
        record.EventTemp3 = GetMonitorValue(RealTimeData(54), 1) & "℃"
        record.EventTemp4 = GetMonitorValue(RealTimeData(55), 1) & "℃"

        record.EventMOSTemp = GetMonitorValue(RealTimeData(56), 1) & "℃"
        record.EventETemp = GetMonitorValue(RealTimeData(57), 1) & "℃"
        ' Bits 3, 4 and 8 of BitData(9) give charging MOS, discharging MOS and heating state; only
        ' 中文 gets Chinese words, any other language gets "Open" or "Close".
        record.ChargingMOS = IIf(BitDataN(BitData(9), 3), If(Language = _Language.中文, "开启", "Open"), If(Language = _Language.中文, "关闭", "Close"))
        record.DischargeMOS = IIf(BitDataN(BitData(9), 4), If(Language = _Language.中文, "开启", "Open"), If(Language = _Language.中文, "关闭", "Close"))
        record.HeatingState = IIf(BitDataN(BitData(9), 8), If(Language = _Language.中文, "开启", "Open"), If(Language = _Language.中文, "关闭", "Close"))


        realTimeList.Add(record)

        If isWriteFile Then
            ' Incremented before the line is built, so the first row of a new file is numbered 1.
            num_realTimeLog += 1
            ' Field order must match the title arrays below exactly; a column added here needs a
            ' title in each array, and the trailing comma mirrors the header row.
            Dim str_DataLog As String = num_realTimeLog & "," & record.EventDataTime & "," & record.EventWarn & "," & record.EventProtect _
                & "," & record.EventFault & "," & record.EventVolt & "," & record.EventCurrent & "," & record.EventSOC & "," & record.EventSOH _
                & "," & record.EventLeft & "," & record.EventTotal & "," & record.EventLoop & "," & record.EventMaxV & "," & record.EventMinV _
                & "," & record.EventMaxNum & "," & record.EventMinNum & "," & record.EventMaxT & "," & record.EventMinT & "," & record.EventMaxTNum & "," & record.EventMinTNum _
                & "," & record.EventV1 & "," & record.EventV2 & "," & record.EventV3 & "," & record.EventV4 & "," & record.EventV5 & "," & record.EventV6 _
                & "," & record.EventV7 & "," & record.EventV8 & "," & record.EventTemp1 & "," & record.EventTemp2 & "," & record.EventTemp3 & "," & record.EventTemp4 _
                & "," & record.EventMOSTemp & "," & record.EventETemp & "," & record.ChargingMOS & "," & record.DischargeMOS & "," & record.HeatingState & ","
            Return str_DataLog
        End If
        Return ""
    End Function


    ''' <summary>
    ''' Every property is a string of already formatted text with its unit, ready to show or write
    ''' without conversion.
    ''' </summary>
    Public Class _RealTimeEventRecord
        Public Property EventID As String
        Public Property EventDataTime As String
        Public Property EventWarn As String
        Public Property EventProtect As String
        Public Property EventFault As String
        Public Property EventVolt As String
        Public Property EventCurrent As String
        Public Property EventSOC As String
        Public Property EventSOH As String
        Public Property EventLeft As String
        Public Property EventTotal As String
        Public Property EventLoop As String
        Public Property EventMaxV As String
        Public Property EventMinV As String
        Public Property EventMaxNum As String
        Public Property EventMinNum As String
        Public Property EventMaxT As String
        Public Property EventMinT As String
        Public Property EventMaxTNum As String
        Public Property EventMinTNum As String
        Public Property EventV1 As String
        Public Property EventV2 As String
        Public Property EventV3 As String
        Public Property EventV4 As String
        Public Property EventV5 As String
        Public Property EventV6 As String
        Public Property EventV7 As String
        Public Property EventV8 As String
        Public Property EventTemp1 As String
        Public Property EventTemp2 As String
        Public Property EventTemp3 As String
        Public Property EventTemp4 As String
        Public Property EventMOSTemp As String
        Public Property EventETemp As String
        Public Property ChargingMOS As String
        Public Property DischargeMOS As String
        Public Property HeatingState As String
    End Class
    ''' <summary>
    ''' Column titles for 中文, in the same order as the fields of the CSV line built in
    ''' AddrealTimeList.
    ''' </summary>
    Public RealTimeEvent_Item_C() As String = {"序号", "日期", _
                                               "告警", "保护", "故障", _
                                               "总电池电压", "总电流", "SOC", "SOH", "剩余容量", "满充容量", "循环次数", _
                                               "单体最高电压", "单体最低电压", "最高电压编号", "最低电压编号", _
                                               "最高温度", "最低温度", "最高温度编号", "最低温度编号", _
                                               "单体电压1", "单体电压2", "单体电压3", "单体电压4", "单体电压5", "单体电压6", "单体电压7", "单体电压8", _
                                               "温度1", "温度2", "加热板温度1", "加热板温度2", "MOS管温度", "环境温度", _
                                               "充电MOS状态", "放电MOS状态", "加热状态"}
    Public RealTimeEvent_Item_TW() As String = {}
    ''' <summary>
    ''' English column titles, also used for any language without its own array, in the same order
    ''' as the CSV fields.
    ''' </summary>
    Public RealTimeEvent_Item_E() As String = {"Num", "Date", _
                                               "Alarm", "Protect", "Fault", _
                                               "Volt", "Current", "SOC", "SOH", "RemainCapacity", "FullCapacity", "Loop Times", _
                                               "Max Volt", "Min Volt", "Max Volt Num", "Min Volt Num", _
                                               "Max Temp", "Min Temp", "Max Temp Num", "Min Temp Num", _
                                               "Cell 1", "Cell 2", "Cell 3", "Cell 4", "Cell 5", "Cell 6", "Cell 7", "Cell 8", _
                                               "Temp 1", "Temp 2", "Heating Plate temp 1", "Heating Plate temp 2", "Temp MOS", "Temp ENV", _
                                               "Charging MOS Status", "Discharge MOS State", "Heating State"}

End Module
