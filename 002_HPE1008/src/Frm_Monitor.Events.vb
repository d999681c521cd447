Imports HPE100.Common

Partial Public Class Frm_Monitor

    ''' <summary>
    ''' GetStr relies on the member order. Everything up to 单体压差大 is a warning, everything up to
    ''' 单体压差大_保护 is a protection, and the rest are faults. Each member's offset from the first
    ''' member of its group is the index into that group's name tables, so inserting or moving a
    ''' member shifts every later name.
    ''' </summary>
    Public Enum UseStr
        单体过压_告警
        单体欠压_告警
        总体过压_告警
        总体欠压_告警
        充电过流_告警
        放电过流_告警
        充电过温_告警
        放电过温_告警
        充电低温_告警
        放电低温_告警
        环境过温_告警
        环境低温_告警
        MOS过温_告警
        电量低_告警
        单体压差大
        单体过压_保护
        单体欠压_保护
        总体过压_保护
        总体欠压_保护
        充电过流_保护
        放电过流_保护
        短路_保护
        充电器高压_保护
        充电器反接_保护
        充电过温_保护
        放电过温_保护
        充电低温_保护
        放电低温_保护
        MOS过温_保护
        环境过温_保护
        环境低温_保护
        单体压差大_保护
        充电MOS故障
        放电MOS故障
        NTC故障
        电芯故障
        电流采样故障
        限流电路故障
        MOS管温度故障
        环境温度传感器故障
    End Enum

    ''' <summary>
    ''' 告警、保护、故障的名称（当前语言）。不用窗体实例：实时记录的定时器线程也调用它
    ''' </summary>
    Public Shared Function GetStr(ByVal s As UseStr) As String
        ' The Chinese and English tables are picked together, so the same index i works for either
        ' language.
        Dim Str_C(), Str_E() As String
        Dim i As Integer
        If s <= UseStr.单体压差大 Then
            '告警：BitData(1) 位 0-14
            Str_C = Warn_C
            Str_E = Warn_E
            ' For 总体过压_告警 this gives 2 - 0 = 2, the third warning name.
            i = s - UseStr.单体过压_告警
        ElseIf s <= UseStr.单体压差大_保护 Then
            '保护：BitData(4) 位 0-15，BitData(5) 位 0
            Str_C = Protect_C
            Str_E = Protect_E
            ' For 短路_保护 this gives 6, the seventh protection name.
            i = s - UseStr.单体过压_保护
        Else
            '故障：BitData(7) 位 0-7；Fault_C 第 5 项是"保留"，中文用 JianKong7 的位名
            Str_C = [Enum].GetNames(GetType(JianKong7))
            Str_E = Fault_E
            ' The eight fault members map to i = 0 to 7; for example, 环境温度传感器故障 gives 7.
            i = s - UseStr.充电MOS故障
        End If
        ' Any language other than Chinese falls through to the English table.
        If Language = _Language.Chinese Then
            Return Str_C(i)
        End If
        Return Str_E(i)
    End Function

    Private Sub Frm_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions and tab headers are set before the timer starts, so the first tick already
        ' works on translated names.
        Linguister()
        '页面打开时循环读模块配置值（输出口功能，Label55 和遥控按钮用）
        ComCmd.ReadMonitorData = True
        ' From here on, Timer1_Tick refreshes the page until the form closes.
        Timer1.Start()
    End Sub

    Private Sub Frm_Monitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the read flag is cleared, so no further refresh runs while
        ' cyclic reading is being switched off.
        Timer1.Stop()
        ComCmd.ReadMonitorData = False
        '轮询随页面结束
        CheckBox1.Checked = False
    End Sub

    ''' <summary>
    ''' 刷新：轮询时显示所选页的模块（离线的页标上"离线"），否则显示循环读到的数据
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While polling, the sixteen tab pages stand for modules 1 to 16, and the loop expects
        ' TabControl1 to have at least sixteen pages.
        If IsPolling Then
            For i As Integer = 0 To 15
                Dim s As String = TabName(i)
                ' PollingConnectd uses the same index as the tab, and a disconnected module gets
                ' the offline suffix in the current language.
                If Not PollingConnectd(i) Then
                    s = s & IIf(Language = _Language.Chinese, "(离线)", "(offline)")
                End If
                ' A header is only assigned when its text differs, so an unchanged caption is not
                ' rewritten on every tick.
                If TabControl1.TabPages(i).Text <> s Then TabControl1.TabPages(i).Text = s
            Next
            ' When the selected module is offline, the page keeps whatever it last displayed.
            If PollingConnectd(TabControl1.SelectedIndex) Then
                setPollingData(TabControl1.SelectedIndex)
            End If
        ElseIf ComCmd.isOpen Then
            setData()
        End If
    End Sub

    ''' <summary>
    ''' Tab indices are zero-based and module numbers are one-based: i = 0 gives 模块1 or Module 1.
    ''' </summary>
    Private Function TabName(ByVal i As Integer) As String
        If Language = _Language.Chinese Then
            Return "模块" & (i + 1)
        End If
        Return "Module " & (i + 1)
    End Function

    ''' <summary>
    ''' 遥控输出：Main_BigCycle 第 4 步写线圈 15000 + RemoteControl - 1，
    ''' RemoteContorlFlag 2 写 &amp;HAA55（闭合），0 写 0（断开）
    ''' </summary>
    Private Sub RemoteOut(ByVal n As Fun05, ByVal flag As Byte)
        ' The flag is stored before RemoteControl, which names the target. With RemoteControl = n
        ' + 1, the coil written is 15000 + (n + 1) - 1, that is 15000 plus the Fun05 value of n.
        RemoteContorlFlag = flag
        ComCmd.RemoteControl = n + 1
    End Sub

    ''' <summary>
    ''' Button4 and Button15 (and likewise Button5 and Button16 below) share one handler, so either
    ''' button of a pair drives output 1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button15.Click
        RemoteOut(Fun05.遥控输出口1输出, 2)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button16.Click
        RemoteOut(Fun05.遥控输出口1输出, 0)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        RemoteOut(Fun05.遥控输出口2输出, 2)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        RemoteOut(Fun05.遥控输出口2输出, 0)
    End Sub

    ''' <summary>
    ''' Sets every static caption and resets all sixteen tab headers; the state-dependent captions
    ''' are set separately by Linguister2.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            CheckBox1.Text = "轮询"
            GroupBox1.Text = "电池信息"
            GroupBox2.Text = "单体电压"
            GroupBox3.Text = "温度"
            GroupBox4.Text = "版本信息"
            GroupBox6.Text = "输入输出"
            GroupBox10.Text = "输出口"
            GroupBox5.Text = "输出口"
            GroupBox7.Text = "告警"
            GroupBox8.Text = "保护"
            GroupBox9.Text = "故障"
            Label1.Text = "电流"
            Label2.Text = "总压"
            Label3.Text = "剩余容量"
            Label4.Text = "总容量"
            Label5.Text = "充放电状态"
            Label6.Text = "循环次数"
            Label7.Text = "SOC"
            Label8.Text = "SOH"
            Label17.Text = "单体压差"
            Label18.Text = "系统状态"
            Label19.Text = "BMS延时"
            Label20.Text = "单体1"
            Label21.Text = "单体2"
            Label22.Text = "单体3"
            Label23.Text = "单体4"
            Label24.Text = "单体5"
            Label25.Text = "单体6"
            Label26.Text = "单体7"
            Label27.Text = "单体8"
            Label28.Text = "最高电压"
            Label29.Text = "最低电压"
            Label30.Text = "平均电压"
            Label31.Text = "压差"
            Label32.Text = "最高电压编号"
            Label45.Text = "最低电压编号"
            Label46.Text = "最高温度"
            Label47.Text = "最低温度"
            Label48.Text = "平均温度"
            Label49.Text = "温差"
            Label50.Text = "最高温度编号"
            Label51.Text = "最低温度编号"
            Label52.Text = "电芯温度1"
            Label54.Text = "电芯温度2"
            Label56.Text = "加热板温度1"
            Label57.Text = "加热板温度2"
            Label58.Text = "MOS温度"
            Label59.Text = "环境温度"
            Label60.Text = "型号"
            Label77.Text = "软件版本"
            Label78.Text = "硬件版本"
            Label79.Text = "发布日期"
            Label80.Text = "时钟"
            Label81.Text = "输入口1"
            Label82.Text = "强启按键"
            Label86.Text = "加热"
            Label87.Text = "输出1"
            Label88.Text = "输出2"
            Label89.Text = "输出3"
            Label90.Text = "输出4"
            Label91.Text = "输出口1"
            Label92.Text = "输出口2"
            Label93.Text = "遥控输出1"
        Else
            CheckBox1.Text = "Polling"
            GroupBox1.Text = "Battery"
            GroupBox2.Text = "Cell Voltage"
            GroupBox3.Text = "Temperature"
            GroupBox4.Text = "Version"
            GroupBox6.Text = "Input/Output"
            GroupBox10.Text = "Output"
            GroupBox5.Text = "Output"
            GroupBox7.Text = "Warning"
            GroupBox8.Text = "Protection"
            GroupBox9.Text = "Fault"
            Label1.Text = "Current"
            Label2.Text = "Voltage"
            Label3.Text = "Remaining Cap"
            Label4.Text = "Full Cap"
            Label5.Text = "CHG/DSG State"
            Label6.Text = "Cycles"
            Label7.Text = "SOC"
            Label8.Text = "SOH"
            Label17.Text = "Cell Volt Diff"
            Label18.Text = "System State"
            Label19.Text = "BMS Delay"
            Label20.Text = "Cell 1"
            Label21.Text = "Cell 2"
            Label22.Text = "Cell 3"
            Label23.Text = "Cell 4"
            Label24.Text = "Cell 5"
            Label25.Text = "Cell 6"
            Label26.Text = "Cell 7"
            Label27.Text = "Cell 8"
            Label28.Text = "Max Cell Volt"
            Label29.Text = "Min Cell Volt"
            Label30.Text = "Avg Cell Volt"
            Label31.Text = "Volt Diff"
            Label32.Text = "Max Volt Cell No."
            Label45.Text = "Min Volt Cell No."
            Label46.Text = "Max Temp"
            Label47.Text = "Min Temp"
            Label48.Text = "Avg Temp"
            Label49.Text = "Temp Diff"
            Label50.Text = "Max Temp Sensor No."
            Label51.Text = "Min Temp Sensor No."
            Label52.Text = "Cell Temp 1"
            Label54.Text = "Cell Temp 2"
            Label56.Text = "Heater Temp 1"
            Label57.Text = "Heater Temp 2"
            Label58.Text = "MOS Temp"
            Label59.Text = "Ambient Temp"
            Label60.Text = "Model"
            Label77.Text = "Software Ver"
            Label78.Text = "Hardware Ver"
            Label79.Text = "Release Date"
            Label80.Text = "Clock"
            Label81.Text = "Input 1"
            Label82.Text = "Force Start Key"
            Label86.Text = "Heating"
            Label87.Text = "Out 1"
            Label88.Text = "Out 2"
            Label89.Text = "Out 3"
            Label90.Text = "Out 4"
            Label91.Text = "Output 1"
            Label92.Text = "Output 2"
            Label93.Text = "Remote Out 1"
        End If
        ' Only plain names are set here; Timer1_Tick adds the offline suffix later while polling.
        For i As Integer = 0 To 15
            TabControl1.TabPages(i).Text = TabName(i)
        Next
        ' All eight balance labels get the same caption.
        For Each l As Label In New Label() {Label69, Label70, Label71, Label72, Label73, Label74, Label75, Label76}
            l.Text = IIf(Language = _Language.Chinese, "均衡", "Bal.")
        Next
    End Sub

    ''' <summary>
    ''' 输出状态的名称：三个 MOS 输出灯的标题带上状态，遥控按钮的名称
    ''' </summary>
    Private Sub Linguister2(ByVal out1 As Boolean, ByVal out2 As Boolean, ByVal out3 As Boolean)
        ' Each MOS caption is its name plus the current state; for example, out1 True gives 充电MOS
        ' 导通 or CHG MOS On. The button captions are reset on every call as well.
        If Language = _Language.Chinese Then
            Label83.Text = "充电MOS" & IIf(out1, " 导通", " 断开")
            Label84.Text = "放电MOS" & IIf(out2, " 导通", " 断开")
            Label85.Text = "保留" & IIf(out3, " 导通", " 断开")
            Button4.Text = "闭合"
            Button5.Text = "断开"
            Button6.Text = "闭合"
            Button7.Text = "断开"
            Button15.Text = "闭合"
            Button16.Text = "断开"
        Else
            Label83.Text = "CHG MOS" & IIf(out1, " On", " Off")
            Label84.Text = "DSG MOS" & IIf(out2, " On", " Off")
            Label85.Text = "Reserved" & IIf(out3, " On", " Off")
            Button4.Text = "Close"
            Button5.Text = "Open"
            Button6.Text = "Close"
            Button7.Text = "Open"
            Button15.Text = "Close"
            Button16.Text = "Open"
        End If
    End Sub

End Class
