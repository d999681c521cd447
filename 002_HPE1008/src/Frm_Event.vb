Imports HPE100.Common
''' <summary>
''' 历史记录：读取（主循环 case 7）、清除（case 8）模块的事件记录，表格每列是 _EventRecord 的一个字段
''' </summary>
Public Class Frm_Event

    ''' <summary>
    ''' Headers are paired with the fields of _EventRecord by position in Load. The count and order
    ''' of these headers must follow the field list.
    ''' </summary>
    Public EventItem_C() As String = {"类型", "年", "月", "日", "时", "分", "秒", "告警", "告警2", "保护", "保护2", "故障",
                                      "总电池电压", "总电流", "SOC", "SOH", "剩余容量", "满充容量", "循环次数",
                                      "单体最高电压", "单体最低电压", "最高电压编号", "最低电压编号", "最高温度", "最低温度", "最高温度编号", "最低温度编号",
                                      "单体电压1", "单体电压2", "单体电压3", "单体电压4", "单体电压5", "单体电压6", "单体电压7", "单体电压8",
                                      "单体电压9", "单体电压10", "单体电压11", "单体电压12", "单体电压13", "单体电压14", "单体电压15", "单体电压16",
                                      "温度1", "温度2", "加热板温度1", "加热板温度2", "MOS管温度", "环境温度", "充电MOS状态", "放电MOS状态", "加热状态"}
    ''' <summary>
    ''' The English headers must keep the same length and order as EventItem_C.
    ''' </summary>
    Public EventItem_E() As String = {"Type", "Year", "Month", "Day", "Hour", "Minute", "Second", "Alarm", "Alarm 2", "Protect", "Protect 2", "Fault",
                                      "Volt", "Current", "SOC", "SOH", "RemainCapacity", "FullCapacity", "Loop Times",
                                      "Max Volt", "Min Volt", "Max Volt Num", "Min Volt Num", "Max Temp", "Min Temp", "Max Temp Num", "Min Temp Num",
                                      "Cell 1", "Cell 2", "Cell 3", "Cell 4", "Cell 5", "Cell 6", "Cell 7", "Cell 8",
                                      "Cell 9", "Cell 10", "Cell 11", "Cell 12", "Cell 13", "Cell 14", "Cell 15", "Cell 16",
                                      "Temp 1", "Temp 2", "Heating Plate temp 1", "Heating Plate temp 2", "Temp MOS", "Temp ENV", "Charging MOS Status", "Discharge MOS State", "Heating State"}

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim item() As String
        If Language = _Language.Chinese Then
            item = EventItem_C
            Button1.Text = "读取"
            Button2.Text = "清除"
        Else
            item = EventItem_E
            Button1.Text = "Read"
            Button2.Text = "Clear"
        End If
        Dim i As Integer = 0
        ' Each column is keyed by a field name and titled by the header at the same position. A
        ' record with more fields than headers makes item(i) throw.
        For Each f In GetType(_EventRecord).GetFields()
            DataGridView1.Columns.Add(f.Name, item(i))
            i += 1
        Next
        ' ReadEventOne fires per record, ReadOverEvent after the last record, and Clear_Event
        ' after a clear. All three must be detached in FormClosed.
        AddHandler Common_HPE100_8.ReadEventOne, AddressOf ReadEventOne_Handler
        AddHandler Common_HPE100_8.ReadOverEvent, AddressOf ShowRecords
        AddHandler Common_HPE100_8.Clear_Event, AddressOf Clear_Event_Handler
        '上次读到的记录
        ShowRecords()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Without these removals, a closed form would stay subscribed and keep receiving the
        ' events.
        RemoveHandler Common_HPE100_8.ReadEventOne, AddressOf ReadEventOne_Handler
        RemoveHandler Common_HPE100_8.ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Common_HPE100_8.Clear_Event, AddressOf Clear_Event_Handler
    End Sub

    '读取
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' 通讯已断开时主循环回到 case 1 并清除命令标志，读取不会执行，这里直接提示失败
        If Not ComCmd.isOpen Or ComData_Err Then
            MsgBox(Info(info_Text.读历史记录失败), vbInformation, ModName)
            Exit Sub
        End If
        ' The cancel flag is reset so that a cancel left over from an earlier read does not stop
        ' this one.
        CancelFlag = False
        ' Clearing the rows makes the row count equal the index of the next record that
        ' ReadEventOne_Handler displays.
        DataGridView1.Rows.Clear()
        ' The main loop picks up this flag and performs the read.
        ComCmd.ReadEventLog = True
    End Sub

    '清除（主循环先核对密码）
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Unlike Read, this does not check the connection before setting the flag.
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>
    ''' 每读到一条记录（按读取顺序）加一行；读完后 ShowRecords 按 ReadEventlog 排好的顺序重新显示
    ''' </summary>
    Private Sub ReadEventOne_Handler()
        ' The row count serves as the record index. With 3 rows shown, the next call displays
        ' EventRecord(3). The Length check stops reads past the array.
        Dim n As Integer = DataGridView1.Rows.Count
        If n < EventRecord.Length Then AddRow(EventRecord(n))
    End Sub

    Private Sub ShowRecords()
        ' Clearing first means every call rebuilds the whole table from EventRecord.
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For Each rec In EventRecord
            AddRow(rec)
        Next
        ' Columns are resized once, after all rows are added.
        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
    End Sub

    Private Sub AddRow(ByVal rec As _EventRecord)
        ' 记录为空或取消读取时，未读到的记录保持空值，不显示
        If rec.EventType Is Nothing Then Exit Sub
        ' Values come out in the same GetFields order that Load used to create the columns, so
        ' each value lands under its own header.
        DataGridView1.Rows.Add(GetType(_EventRecord).GetFields().Select(Function(f) f.GetValue(rec)).ToArray())
    End Sub

    Private Sub Clear_Event_Handler()
        ' One empty record is left behind, with EventType Nothing, so ShowRecords displays no
        ' rows.
        ReDim EventRecord(0)
        ShowRecords()
    End Sub

End Class
