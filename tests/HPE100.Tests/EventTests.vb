Imports System.IO
Imports HPE100_8

''' <summary>
''' 历史记录页（读取、清除模块的事件记录）和实时记录页（每秒一条记录、每小时一个 CSV 文件）
''' </summary>
<Collection("UI")>
Public Class EventTests
    Implements IDisposable

    ''' <summary>
    ''' 每个测试后关闭页面并在测试中完成终结（Mono 卸载测试域时终结过多对象会超时）
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Common.fr is the page that OpenPage opened last, so closing it lets the next test open a
        ' fresh page. Collect has to run before WaitForPendingFinalizers, because only a
        ' collection queues the objects whose finalizers that call then waits for.
        If Common.fr IsNot Nothing Then Common.fr.Close()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' 点“读取”，等主循环的提示
    ''' </summary>
    Private Shared Function ReadLog(ByVal f As Frm_Event) As String
        ' Messages is cleared first so that Messages(0) is the prompt from this read and not one
        ' left over. The main loop handles the click later, so the wait allows up to 60 seconds
        ' and the assertion fails the test if nothing arrives.
        Messages.Clear()
        f.Button1.PerformClick()
        Assert.True(PumpUntil(Function() Messages.Count > 0, 60000))
        Return Messages(0)
    End Function

    Private Shared Function Column(ByVal f As Frm_Event, ByVal name As String) As String()
        ' Each row's cell in the named column is turned into a string with CStr, in display order,
        ' so whole columns can be compared with expected arrays.
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    ''' <summary>
    ''' 停止替身（模块断开），主窗口仍连接着
    ''' </summary>
    Private Shared Sub StopStandIn(ByVal m As StandIn)
        ' The helper script runs under bash with "stop", and HPE_DIR points it at this instance's
        ' directory. The call blocks until the script exits, so the module side is gone while the
        ' application's port stays open.
        Dim psi As New ProcessStartInfo("bash", Path.Combine(StandIn.Repo, "stubs", "start-standin.sh") & " stop") With {.UseShellExecute = False}
        psi.EnvironmentVariables("HPE_DIR") = m.Dir
        Process.Start(psi).WaitForExit()
    End Sub

    <Fact>
    Public Sub History_Read_ShowsTheStandInRecordsNewestFirst()
        Using m As New StandIn()
            Dim sh = m.Connect()
            Dim f = CType(OpenPage("History"), Frm_Event)
            '记录 0 的寄存器 7 置位 0、1：保护表第 17 项是位 0，位 1 不在表中
            Dim cycle = Field(Of Timer)(sh, "_Timer1")
            ' The private _Timer1 drives the shell's cycle. It is stopped so the loop cannot use
            ' the port while this direct write waits for its reply, and it is restarted before the
            ' read so the queued read can run.
            cycle.Stop()
            ' Function 6 writes a single register. 10002 + 7 is register 7 of record 0, and the
            ' value 3 sets its bits 0 and 1.
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, 10002 + 7, 3))
            cycle.Start()
            Assert.Equal(Txt(ParaSet_HPE100_8.info_Text.读历史记录成功), ReadLog(f))
            ' GetFields returns the public fields, so the grid is expected to have one column per
            ' public field of _EventRecord.
            Assert.Equal(GetType(_EventRecord).GetFields().Length, f.DataGridView1.Columns.Count)
            ' The five records appear in reverse, so record 0, whose type is 1, ends up in the
            ' last row (index 4).
            Assert.Equal({"5", "4", "3", "2", "1"}, Column(f, "EventType"))
            '替身的记录 k 在 (5 - k) * 37 小时前
            Dim t = Date.Now.AddHours(-185)
            Assert.Equal({CStr(t.Year), t.ToString("MM"), t.ToString("dd"), t.ToString("HH")},
                         {Column(f, "EventYear")(4), Column(f, "EventMonth")(4), Column(f, "EventDay")(4), Column(f, "EventHour")(4)})
            ' Names come from the Chinese or English tables according to Common.Language. Each set
            ' bit's name is followed by "、", and a cell with no bits set shows "无" or "None".
            Dim zh = Common.Language = Common._Language.Chinese
            Dim none = If(zh, "无", "None")
            Assert.Equal({none, none, If(zh, Warn_C, Warn_E)(13) & "、", none, If(zh, Warn_C, Warn_E)(14) & "、"}, Column(f, "EventWarn1"))
            ' Row 4 is record 0: bit 0 gives Protect(16), and bit 1 adds no text, so the cell
            ' holds exactly one name.
            Assert.Equal({none, If(zh, Protect_C, Protect_E)(16) & "、", none, If(zh, Protect_C, Protect_E)(6) & "、", If(zh, Protect_C, Protect_E)(16) & "、"}, Column(f, "EventProtect1"))
            Assert.Equal(If(zh, Fault_C, Fault_E)(2) & "、", Column(f, "EventFault1")(0))
            Assert.Equal({"26.34V", "26.38V", "26.42V", "26.46V", "26.50V"}, Column(f, "EventVolt"))
            ' Currents keep their sign and two decimals, for example "-12.50A" in the oldest row.
            Assert.Equal({"0.00A", "5.00A", "-8.00A", "0.00A", "-12.50A"}, Column(f, "EventCurrent"))
        End Using
    End Sub

    <Fact>
    Public Sub History_Clear_EmptiesTheLogAndTheGrid_AndAFollowingReadFindsNone()
        Using m As New StandIn()
            m.Connect()
            Dim f = CType(OpenPage("History"), Frm_Event)
            ' Reading first fills the grid with the five records, so the clear is checked against
            ' a grid that is not empty.
            ReadLog(f)
            Assert.Equal(5, f.DataGridView1.Rows.Count)
            Messages.Clear()
            ' Button2 is the clear command. Messages was cleared just before it so that
            ' Messages(0) is the result of the clear.
            f.Button2.PerformClick()
            Assert.True(PumpUntil(Function() Messages.Count > 0))
            Assert.Equal(Txt(ParaSet_HPE100_8.info_Text.清除历史记录成功), Messages(0))
            ' The StandIn's own log shows that the module side actually received the clear of the
            ' log at 10000.
            Assert.Contains("log 10000 cleared", m.Log())
            Assert.Equal(0, f.DataGridView1.Rows.Count)
            '记录为空：ReadEventlog 留一条空记录，报告成功，表格为空
            Assert.Equal(Txt(ParaSet_HPE100_8.info_Text.读历史记录成功), ReadLog(f))
            ' EventRecord holds exactly one placeholder record, yet the grid that follows stays at
            ' zero rows, so the placeholder is not displayed.
            Assert.Single(EventRecord)
            Assert.Equal(0, f.DataGridView1.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub History_Clear_PasswordCancelled_KeepsTheLog()
        ' Starting the StandIn with password 123 makes the clear go through the InPW dialog.
        Using m As New StandIn("--password", "123")
            m.Connect()
            Dim f = CType(OpenPage("History"), Frm_Event)
            ' With PasswordAnswer set to Nothing, MsgTimer_Tick clicks Cancel on the password
            ' dialog.
            PasswordAnswer = Nothing
            Messages.Clear()
            f.Button2.PerformClick()
            ' ClrEventLog going False shows the clear command was dropped. The extra 500 ms of
            ' pumping gives any late prompt time to appear, so an empty Messages means cancelling
            ' produced no prompt.
            Assert.True(PumpUntil(Function() Not Common.ComCmd.ClrEventLog))
            Pump(500)
            Assert.Empty(Messages)
            Assert.DoesNotContain("cleared", m.Log())
        End Using
    End Sub

    <Fact>
    Public Sub History_Read_WithTheStandInStopped_ShowsTheFailure()
        Using m As New StandIn()
            m.Connect()
            Dim f = CType(OpenPage("History"), Frm_Event)
            Dim failed = Txt(ParaSet_HPE100_8.info_Text.读历史记录失败)
            '读取已排队（case 2 已转到 case 7）时模块断开：case 7 报告失败
            Messages.Clear()
            f.Button1.PerformClick()
            ' The StandIn is stopped only once WorkNum reaches 6, so the disconnect hits a read
            ' that is already under way.
            Assert.True(PumpUntil(Function() WorkNum = 6))
            StopStandIn(m)
            ' The wait is longer than the default to leave room for the serial exchange to fail
            ' before the failure prompt shows.
            Assert.True(PumpUntil(Function() Messages.Count > 0, 30000))
            Assert.Equal(failed, Messages(0))
            '已断开（主循环回到 case 1 会清除命令）：页面直接报告失败
            Assert.True(Common.ComData_Err)
            Assert.Equal(failed, ReadLog(f))
        End Using
    End Sub

    <Fact>
    Public Sub History_Read_At200Records_ReversesTheTwoPartsAroundTheIndex()
        Using m As New StandIn()
            Dim sh = m.Connect()
            Dim f = CType(OpenPage("History"), Frm_Event)
            '替身的记录：200 条，索引 50；记录 49、50、199 的类型改为序号 + 1（记录 0 的类型已是 1）
            Dim cycle = Field(Of Timer)(sh, "_Timer1")
            cycle.Stop()
            ' 10000 holds the record count (200) and 10001 the index (50). Record k starts at
            ' 10002 + k * 42, and its first register is the type written here.
            Dim addr() As Integer = {10000, 10001, 10002 + 49 * 42, 10002 + 50 * 42, 10002 + 199 * 42}
            ' Records 49, 50 and 199 get types 50, 51 and 200, so every checked type equals its
            ' record number plus one, as record 0's type 1 already does.
            Dim value() As UShort = {200, 50, 50, 51, 200}
            For i = 0 To 4
                Assert.True(Common_HPE100_8.ReadWriteData(1, 6, addr(i), value(i)))
            Next
            cycle.Start()
            Assert.Equal(Txt(ParaSet_HPE100_8.info_Text.读历史记录成功), ReadLog(f))
            Dim type = Column(f, "EventType")
            Assert.Equal(200, type.Length)
            ' The rows show records 49..0 first (type 50 at row 0, type 1 at row 49), then records
            ' 199..50 (type 200 at row 50, type 51 at row 199). Each part around the index is
            ' reversed on its own.
            Assert.Equal({"50", "1", "200", "51"}, {type(0), type(49), type(50), type(199)})
        End Using
    End Sub

    <Fact>
    Public Sub Realtime_Start_AddsARowASecond_AndWritesTheHourFile_StopStops()
        Using m As New StandIn()
            m.Connect()
            Dim f = CType(OpenPage("Realtime"), Frm_Event2)
            ' The hour file is named "<hour>-<next hour>.csv" inside a folder for the date. For
            ' example, at 14:xx it is "14-15.csv", and at 23:xx AddHours(1).Hour gives "23-0.csv".
            Dim dir = Path.Combine(Application.StartupPath, "RealTimeLog", Date.Now.ToString("yyyy-MM-dd"))
            Dim csv = Path.Combine(dir, Date.Now.Hour & "-" & Date.Now.AddHours(1).Hour & ".csv")
            ' Deleting any existing file for this hour makes the line count depend only on this
            ' run.
            If File.Exists(csv) Then File.Delete(csv)
            ' realTimeList survives across tests, so rows are counted from n0.
            Dim n0 = realTimeList.Count
            Try
                f.CheckBox1.Checked = True
                f.Button1.PerformClick()
                '电流正负两种都出现；MOS 状态取状态字 9（充电、放电开启，加热关闭），与电流符号无关
                Assert.True(PumpUntil(Function() realTimeList.Skip(n0).Select(Function(r) r.EventCurrent.StartsWith("-")).Distinct().Count() = 2, 20000))
                Dim opened = If(Common.Language = Common._Language.Chinese, "开启", "Open"), closed = If(Common.Language = Common._Language.Chinese, "关闭", "Close")
                Assert.All(realTimeList.Skip(n0).ToList(), Sub(r) Assert.Equal({opened, opened, closed}, {r.ChargingMOS, r.DischargeMOS, r.HeatingState}))
                Assert.True(f.Button2.Enabled)
                f.Button2.PerformClick()
                ' The 1200 ms pump lets a tick that was already due finish. The count taken
                ' afterwards must then stay the same over 1500 ms, which is longer than one timer
                ' period.
                Pump(1200)
                Dim n = realTimeList.Count
                Pump(1500)
                Assert.Equal(n, realTimeList.Count)
                Assert.Equal(n, f.DataGridView1.Rows.Count)
                Assert.False(f.Button2.Enabled)
                Dim last = realTimeList(n - 1)
                ' EventID equals the whole list count n, rows from earlier tests included, so IDs
                ' number every row in realTimeList from 1.
                Assert.Equal({"68.0%", "81.60Ah", CStr(n)}, {last.EventSOC, last.EventLeft, last.EventID})
                Dim lines = File.ReadAllLines(csv)
                Dim item = If(Common.Language = Common._Language.Chinese, RealTimeEvent_Item_C, RealTimeEvent_Item_E)
                ' The header joins the item names with commas and ends with a trailing comma.
                Assert.Equal(String.Join(",", item) & ",", lines(0))
                Assert.Equal(1 + n - n0, lines.Length)
                ' The file holds one header line plus one line per row of this run. Its last line
                ' starts with n - n0 rather than the EventID n, so numbering in the file starts
                ' again at 1.
                Assert.StartsWith((n - n0) & "," & last.EventDataTime & ",", lines(n - n0))
            Finally
                f.CheckBox1.Checked = False
                ' Stopping the shared timer in Finally keeps it from running into later tests even
                ' when an assertion failed.
                stopTimer_RealTime()
                ' Path.GetDirectoryName(dir) is the RealTimeLog folder, so the whole folder is
                ' removed, not only today's.
                If Directory.Exists(dir) Then Directory.Delete(Path.GetDirectoryName(dir), True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Realtime_LostLink_StopsTheTimer()
        Using m As New StandIn()
            m.Connect()
            Dim f = CType(OpenPage("Realtime"), Frm_Event2)
            f.Button1.PerformClick()
            Assert.True(PumpUntil(Function() f.Button2.Enabled))
            StopStandIn(m)
            ' Once the module has gone, the real-time timer is expected to turn itself off within
            ' 20 seconds. After that no rows are added, Start is enabled again and Stop is
            ' disabled.
            Assert.True(PumpUntil(Function() Not timer_RealTimeEnabled(), 20000))
            Dim n = realTimeList.Count
            Pump(1500)
            Assert.Equal(n, realTimeList.Count)
            Assert.True(f.Button1.Enabled)
            Assert.False(f.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Realtime_Disconnect_StopsTheRows_AndADisposedTimerIsMadeAgain()
        Using m As New StandIn()
            m.Connect()
            Dim f = CType(OpenPage("Realtime"), Frm_Event2)
            f.Button1.PerformClick()
            Assert.True(PumpUntil(Function() f.Button2.Enabled))
            ' StandIn.Disconnect drops the link on the application side, whereas StopStandIn
            ' leaves the port open and removes the module.
            StandIn.Disconnect()
            Pump(1200)
            Dim n = realTimeList.Count
            Pump(1500)
            Assert.Equal(n, realTimeList.Count)
            Assert.False(timer_RealTimeEnabled())
            '释放定时器后再初始化、开始：记录重新开始
            m.Connect()
            ' The timer is disposed and then re-created before it is started, which checks that
            ' initTimer_RealTime brings back a timer that has been disposed.
            disposeTimer_RealTime()
            initTimer_RealTime()
            startTimer_RealTime()
            Assert.True(PumpUntil(Function() realTimeList.Count > 0, 5000))
            stopTimer_RealTime()
        End Using
    End Sub

    <Theory>
    <InlineData(5, 1, "5s")>
    <InlineData(5, 0.1, "0.5s")>
    <InlineData(120, 1, "2min ")>
    <InlineData(125, 1, "2min 5s")>
    <InlineData(3600, 1, "1h ")>
    <InlineData(3605, 1, "1h 5s")>
    <InlineData(3720, 1, "1h 2min ")>
    <InlineData(3725, 1, "1h 2min 5s")>
    <InlineData(90061, 1, "1d 1h 1min 1s")>
    Public Sub DisTime_DropsZeroPartsBelowADay(ByVal sec As Integer, ByVal multiple As Double, ByVal expected As String)
        ' The cases show that seconds are scaled by the multiple (5 × 0.1 gives "0.5s"). A zero
        ' seconds part is left out while the earlier part keeps its trailing space, as in "2min "
        ' and "1h 2min ". 90061 = 86400 + 3600 + 60 + 1 gives all four parts.
        Assert.Equal(expected, Common_HPE100_8.DisTime(CUInt(sec), CDec(multiple)))
    End Sub

End Class
