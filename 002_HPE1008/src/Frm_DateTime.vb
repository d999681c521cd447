Imports System.IO.Ports
Imports HPE100.Common
''' <summary>
''' 日期/时间及通讯设置：模块时钟与电脑时钟，设置模块时间；电脑串口的波特率、停止位、校验位
''' </summary>
Public Class Frm_DateTime

    Private Sub Frm_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        AddComboItem(ComboBox1, Bit_C, Bit_C, Bit_C)
        AddComboItem(ComboBox2, StopBit_C, StopBit_C, StopBit_C)
        AddComboItem(ComboBox3, Partial_C, Partial_TW, Partial_E)
        '当前的通讯设置（不在列表中的波特率不选）
        ComboBox1.SelectedIndex = Array.IndexOf(Bit_C, _BaudRate & "bps")
        ' A stop-bit value of Two selects entry 1, and any other value selects entry 0, which
        ' Button3_Click reads back as One.
        ComboBox2.SelectedIndex = IIf(_StopBits = StopBits.Two, 1, 0)
        ' Mod 3 keeps the index between 0 and 2, so a stored value of 4 would select entry 1.
        ' Button3_Click stores the selected index straight back into _Parity.
        ComboBox3.SelectedIndex = _Parity Mod 3
        ' The picker starts at the PC time, so pressing Set without editing writes roughly the
        ' current time.
        DateTimePicker1.Value = Now
        ' Called once here so both labels are filled before the first tick.
        ShowTime()
        Timer1.Start()
    End Sub

    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox1.Text = "日期/时间"
            Label1.Text = "模块时间"
            Label3.Text = "电脑时间"
            Button1.Text = "同步电脑时间"
            Button2.Text = "设置"
            GroupBox2.Text = "通讯设置"
            Label5.Text = "波特率"
            Label6.Text = "停止位"
            Label7.Text = "校验位"
            Button3.Text = "设置"
        Else
            GroupBox1.Text = "Date && Time"
            Label1.Text = "Module Time"
            Label3.Text = "PC Time"
            Button1.Text = "Sync PC Time"
            Button2.Text = "Set"
            GroupBox2.Text = "Communication"
            Label5.Text = "Baud Rate"
            Label6.Text = "Stop Bits"
            Label7.Text = "Parity"
            Button3.Text = "Set"
        End If
    End Sub

    ''' <summary>
    ''' Each tick redraws both clocks, but the module clock only changes when RealTimeData is
    ''' updated elsewhere.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowTime()
    End Sub

    ''' <summary>
    ''' 模块时钟取自循环读到的遥测 80-86（年两位、月、日、周、时、分、秒），未读到时为空
    ''' </summary>
    Private Sub ShowTime()
        Label4.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ' A month of zero is taken to mean the clock registers have not been read yet, so the
        ' module label stays blank.
        If RealTimeData(JianKong.实时时钟月) = 0 Then
            Label2.Text = ""
        Else
            ' Each field is zero-padded to two digits, so a minute of 7 shows as "07". The weekday
            ' register is not displayed.
            Label2.Text = String.Format("20{0:00}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", RealTimeData(JianKong.实时时钟年), RealTimeData(JianKong.实时时钟月),
                                        RealTimeData(JianKong.实时时钟日), RealTimeData(JianKong.实时时钟时), RealTimeData(JianKong.实时时钟分), RealTimeData(JianKong.实时时钟秒))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetModuleTime(Now)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SetModuleTime(DateTimePicker1.Value)
    End Sub

    ''' <summary>
    ''' 与循环对时相同的七个寄存器（MonitorAddr + 80 起，周不写），由循环的 case 9 写入；
    ''' 未连接或上一次写入未完成时不处理
    ''' </summary>
    Private Sub SetModuleTime(ByVal t As Date)
        ' Or evaluates both sides. A non-zero WriteJZData means an earlier write is still pending,
        ' and the click is dropped without any message.
        If Not ComCmd.isOpen Or ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ' ReDim gives seven slots, 0 to 6, matching the seven registers that start at the year.
        ReDim JZDataBuf(6)
        ' Only the last two digits of the year are sent, matching the two-digit year that ShowTime
        ' reads back.
        JZDataBuf(0) = t.Year Mod 100
        JZDataBuf(1) = t.Month
        JZDataBuf(2) = t.Day
        ' The weekday slot gets &HFFFF instead of a value taken from t.
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = t.Hour
        JZDataBuf(5) = t.Minute
        JZDataBuf(6) = t.Second
        ComCmd.WriteJZData = MonitorAddr + JianKong.实时时钟年
    End Sub

    ''' <summary>
    ''' 电脑串口设置：放入 Common，循环开头把波特率和停止位用到已打开的串口，校验位在下次连接时生效
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' If nothing is selected, _BaudRate keeps its old value. Val reads the leading number of
        ' an entry, so "9600bps" gives 9600.
        If ComboBox1.SelectedIndex >= 0 Then
            _BaudRate = Val(ComboBox1.Text)
        End If
        ' Stop bits are always assigned, and no selection (index -1) falls back to One.
        _StopBits = IIf(ComboBox2.SelectedIndex = 1, StopBits.Two, StopBits.One)
        If ComboBox3.SelectedIndex >= 0 Then
            ' Parity is stored as the list index, which Load maps back with Mod 3.
            _Parity = ComboBox3.SelectedIndex
        End If
    End Sub

End Class
