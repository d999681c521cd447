Imports HPE100_8

''' <summary>
''' 树中没有的页面：各键的页面、保护页的缓冲区、校准数据、黑匣子记录
''' </summary>
<Collection("UI")>
Public Class PagesTests

    ''' <summary>
    ''' Opens each plain page by key and checks its form type. Each protect page is fed a raw value
    ''' in the slot behind its first field. For signed pages 65526 reads as 16-bit two's complement,
    ''' 65536 − 10 = −10; other pages show 600 unchanged. The field is then edited and the Module
    ''' page opened, and the test expects the edit in BigConfig_Protect. The last part ties Module
    ''' slot 2 to the Comm page's ComboBox2 in both directions.
    ''' </summary>
    <Fact>
    Public Sub Pages_OpenForTheirKeys_AndProtectPagesShowAndKeepTheirSlice()
        For Each kv In {("DataAdjust", GetType(frm_Adjust)), ("BlackBox", GetType(Frm_DataAnalysis)), ("Comm", GetType(Frm_Communication))}
            Dim f = OpenPage(kv.Item1)
            Assert.IsType(kv.Item2, f)
            Assert.True(f.Visible)
        Next
        '页面键、第一个数值框对应的 BigConfig_Protect 序号、是否按有符号数显示
        For Each p In {("DisChargeOver", 15, False), ("CurrentOver", 30, False), ("Tempture", 45, True), ("DisChargeTemp", 65, True),
                       ("ChargeTemp", 57, True), ("Other", 20, False)}
            BigConfig_Protect.ConfigList(p.Item2).IndataValue = If(p.Item3, 65526, 600)
            Dim f = OpenPage(p.Item1)
            ' The class name minus its first four characters must equal the key, so each key maps
            ' to its own form class.
            Assert.Equal(p.Item1, f.GetType().Name.Substring(4))
            Dim ed = CType(f.Controls.Find("EditConfig_1", True)(0), HPE100.EditConfig_)
            Assert.Equal(If(p.Item3, -10L, 600L), ed.CValue)
            ed.CValue = If(p.Item3, -5, 650)
            ' Another page is opened before the buffer is checked. The test expects the page's
            ' edit to reach the buffer once the page is left.
            OpenPage("Module")
            ' The signed edit of −5 is stored as 65536 − 5 = 65531; the unsigned 650 is stored as
            ' it is.
            Assert.Equal(If(p.Item3, 65531, 650), CInt(BigConfig_Protect.ConfigList(p.Item2).IndataValue))
        Next
        BigConfig_Module.ConfigList(2).IndataValue = 1
        Dim c = CType(OpenPage("Comm"), Frm_Communication)
        Assert.Equal(1, c.ComboBox2.SelectedIndex)
        c.ComboBox2.SelectedIndex = 0
        OpenPage("Module")
        Assert.Equal(0, CInt(BigConfig_Module.ConfigList(2).IndataValue))
    End Sub

    ''' <summary>
    ''' 显示值与设计值相同的数值框里输入一位数字（与键入相同，经由数值框内的文本框），离开后 CValue 取输入值
    ''' </summary>
    <Fact>
    Public Sub ModulePage_OneTypedDigit_IsKeptWhenTheFieldIsLeft()
        ' Battery is opened before Module so that the Module page opened inside the Try comes from
        ' a page switch.
        OpenPage("Battery")
        BigConfig_Module.ConfigList(32).IndataValue = 1
        Try
            Dim p = CType(OpenPage("Module"), Frm_Module)
            ' The digit goes into the TextBox inside the NumericUpDown, not through its Value.
            ' This is the path a key press takes.
            Dim box = p.EditConfig_3.NumValue.Controls.OfType(Of TextBox)().First()
            box.Focus()
            box.Text = "7"
            ' Moving focus to the tree is what leaves the field. Pump then gives the message loop
            ' time before CValue is read.
            Shell().TreeView1.Focus()
            Pump(100)
            Assert.Equal(7L, p.EditConfig_3.CValue)
            OpenPage("Battery")
            ' A fresh Module page after a round trip through Battery must still show 7, so the
            ' value reached the buffer and was not only held by the control.
            Assert.Equal(7L, CType(OpenPage("Module"), Frm_Module).EditConfig_3.CValue)
        Finally
            ' Restores slot 32 to 1 even when an assertion fails, so the typed 7 does not carry
            ' into later tests that share the buffer.
            BigConfig_Module.ConfigList(32).IndataValue = 1
        End Try
    End Sub

    <Fact>
    Public Sub DataAdjust_ShowsTheModulesCalibration_AndSetWritesOneValue()
        Using m As New StandIn()
            m.Connect()
            Dim a = CType(OpenPage("DataAdjust"), frm_Adjust)
            ' Finds the grid row whose first cell equals the name and returns its second cell.
            ' First throws if no row has that name.
            Dim cell = Function(name As String) a.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = name).Cells(1).Value
            Assert.True(PumpUntil(Function() Equals(cell("电流大量程线性校准"), CShort(10000))))
            Assert.Equal(CShort(-1), cell("电流小量程零点修正"))
            Assert.Equal(CShort(3290), cell("百分之五十SOC对应单体开路电压"))
            Assert.DoesNotContain(a.ComboBox1.Items.Cast(Of String), Function(s) s.StartsWith("保留"))

            a.ComboBox1.SelectedItem = "NTC温度传感器1上拉电阻校准"
            a.NumericUpDown1.Value = 10050
            a.Button1.PerformClick()
            ' Set stores the target address in WriteJZData; the next test shows that address is
            ' CompanyJZAddr plus the item's offset.
            Assert.Equal(9007UL, Common.ComCmd.WriteJZData)
            '写入后页面循环读回模块中的值
            Assert.True(PumpUntil(Function() Equals(cell("NTC温度传感器1上拉电阻校准"), CShort(10050))))
            ' The neighbouring NTC item keeps 10000, so Set wrote only the selected value.
            Assert.Equal(10000US, JZSJData(CompanyJZ.NTC温度传感器2上拉电阻校准))
            OpenPage("Module")
            ' Leaving the page leaves ReadJZData False.
            Assert.False(Common.ComCmd.ReadJZData)
        End Using
    End Sub

    <Fact>
    Public Sub DataAdjust_SetWhileAWriteIsPending_IsDropped_NegativeGoesAsTwosComplement()
        Dim a = CType(OpenPage("DataAdjust"), frm_Adjust)
        a.ComboBox1.SelectedItem = "电流小量程零点修正"
        a.NumericUpDown1.Value = -3
        ' A nonzero WriteJZData stands for a write still pending. The click must leave it
        ' untouched and drop the new value.
        Common.ComCmd.WriteJZData = 2001
        a.Button1.PerformClick()
        Assert.Equal(2001UL, Common.ComCmd.WriteJZData)
        Common.ComCmd.WriteJZData = 0
        a.Button1.PerformClick()
        Assert.Equal(CULng(CompanyJZAddr + CompanyJZ.电流小量程零点修正), Common.ComCmd.WriteJZData)
        ' −3 is buffered as its 16-bit two's complement, 65536 − 3 = 65533.
        Assert.Equal(65533L, JZDataBuf(0))
        ' Clears the flag so later tests do not start with a write pending.
        Common.ComCmd.WriteJZData = 0
    End Sub

    <Fact>
    Public Sub BlackBox_ReadsBigAndSmallRecordsNewestFirst_AndClearEmptiesThem()
        Using m As New StandIn()
            m.Connect()
            Dim b = CType(OpenPage("BlackBox"), Frm_DataAnalysis)
            ' Messages is cleared so each finished read or clear adds one to a count starting from
            ' zero. Four means read, read, clear, read.
            Messages.Clear()
            b.Button1.PerformClick()
            Assert.True(PumpUntil(Function() Messages.Count = 1))
            Assert.Equal(4, b.DataGridView1.Rows.Count)
            Dim big = b.DataGridView1.Rows(0).Cells
            Assert.Equal({"26.39V", "0.50A", "68.5%", "3327mV", "25.4℃", "无", "开启", "待机"},
                         {big(2), big(3), big(4), big(8), big(10), big(14), big(17), big(20)}.Select(Function(x) CStr(x.Value)))
            ' A warning cell lists warning texts each followed by the 、 separator. Row 1 carries
            ' only warning 14.
            Assert.Equal(Warn_C(14) & "、", CStr(b.DataGridView1.Rows(1).Cells(14).Value))
            ' The first row's time text must sort after the last row's, which is what newest first
            ' means here.
            Assert.True(String.Compare(CStr(big(1).Value), CStr(b.DataGridView1.Rows(3).Cells(1).Value)) > 0)

            b.Button2.PerformClick()
            Assert.True(PumpUntil(Function() Messages.Count = 2))
            Assert.Equal(6, b.DataGridView2.Rows.Count)
            Dim small = b.DataGridView2.Rows(0).Cells
            Assert.Equal({"26.36V", "0.15A", "67.6%", "3324mV", "24.8℃"}, {small(2), small(3), small(4), small(5), small(8)}.Select(Function(x) CStr(x.Value)))
            Assert.Equal(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.读历史记录成功), Messages(1))

            b.Button3.PerformClick()
            Assert.True(PumpUntil(Function() b.DataGridView1.Rows.Count = 0 AndAlso b.DataGridView2.Rows.Count = 0))
            Assert.Contains("log 20000 cleared", m.Log())
            Assert.Contains("log 24000 cleared", m.Log())
            Assert.True(PumpUntil(Function() Messages.Contains(Common_HPE100_8.Info(ParaSet_HPE100_8.info_Text.清除历史记录成功))))
            b.Button1.PerformClick()
            Assert.True(PumpUntil(Function() Messages.Count = 4))
            Assert.Equal(0, b.DataGridView1.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MoreEventlog_WithARingIndex_ReversesEachPart_AndAFailedReadGivesFalse()
        Using m As New StandIn()
            ' The main timer is stopped so its loop cannot interleave with the direct reads below.
            m.Connect().Timer1.Stop()
            OpenPage("Module")
            Dim times = Function() MoreEventRecord_Big.Select(Function(r) r.EventTime).ToArray()
            Assert.True(Mod_MoreEvent_HPE100_8.ReadMoreEventlog_Big())
            Dim newestFirst = times()
            ' Writes 2, using function 6, to the register after the big record base. The next read
            ' then starts its ring at index 2.
            Assert.True(Common_HPE100_8.ReadWriteData(1, 6, Mod_MoreEvent_HPE100_8.MoreEventRecord_BigAddr + 1, 2))
            Assert.True(Mod_MoreEvent_HPE100_8.ReadMoreEventlog_Big())
            '索引 2：记录 0、1 和 2、3 各自倒序
            Assert.Equal({newestFirst(2), newestFirst(3), newestFirst(0), newestFirst(1)}, times())
            ' Reading the small records with 65535 must report failure as False rather than throw.
            Assert.False(Mod_MoreEvent_HPE100_8.ReadMoreEventlog_Small(65535))
        End Using
    End Sub

End Class
