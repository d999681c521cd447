Imports System.IO
Imports HPE100_8

''' <summary>
''' 离线的工作：启动、页面、文件、默认值
''' </summary>
<Collection("UI")>
Public Class ShellTests

    ''' <summary>
    ''' The title must be HPE100, two spaces, and four dotted numbers, followed by a space or the
    ''' end. Tree keys pair each root's Name with its children's Names, so texts can change with
    ''' language while keys stay fixed.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsTitleAndModelTree_LanguageSwitchIsRemembered()
        Dim sh = Shell()
        Assert.Matches("^HPE100  V\d+\.\d+\.\d+\.\d+( |$)", sh.Text)
        Dim keys = sh.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name & ":" & String.Join(",", n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Name)))
        Assert.Equal({"Config:Module,Battery,Protect", "Monitor:Engine Status,History,Realtime", "Adjust:TimeAdjust"}, keys)

        ' Switching to English relabels the first root and stores 1 in the saved settings. It
        ' leaves the Module page as Common.fr.
        sh.MenuEnglish.PerformClick()
        Assert.Equal("Module", sh.TreeView1.Nodes(0).Text)
        Assert.Equal(1, HPE100.My.MySettings.Default.Language)
        Assert.IsType(Of Frm_Module)(Common.fr)
        '设置中的其他语言（土耳其语）得到英文的树
        Common.Language = Common._Language.Turkey
        CurrentContr.LoadTree(sh.TreeView1)
        Assert.Equal("Module", sh.TreeView1.Nodes(0).Text)
        ' Switching back to Chinese stores 0.
        sh.MenuChinese.PerformClick()
        Assert.Equal("模块配置", sh.TreeView1.Nodes(0).Text)
        Assert.Equal(0, HPE100.My.MySettings.Default.Language)
    End Sub

    <Fact>
    Public Sub Pages_ShowTheBuffer_AndEditsSurviveSwitchingPages()
        Dim bat = CType(OpenPage("Battery"), Frm_Battery)
        Assert.Equal(CLng(BigConfig_Battery.ConfigList(0).IndataValue), bat.EditConfig_1.CValue)
        ' Negative input goes into a signed field. The buffer check after the page switch below
        ' shows how it is stored.
        bat.EditConfig_1.CValue = 2000
        bat.EditConfig_3.CValue = -150
        OpenPage("Module")
        Assert.Equal(2000, BigConfig_Battery.ConfigList(0).IndataValue)
        ' −150 is stored as 65536 − 150 = 65386.
        Assert.Equal(65386, BigConfig_Battery.ConfigList(9).IndataValue)
        bat = CType(OpenPage("Battery"), Frm_Battery)
        ' Reopening the page reads 65386 back as −150, so the signed view survives the round trip.
        Assert.Equal(-150L, bat.EditConfig_3.CValue)
    End Sub

    <Fact>
    Public Sub ModulePage_PasswordShowHide_AndHeatModeTip()
        Dim m = CType(OpenPage("Module"), Frm_Module)
        Dim before = m.TextBox1.PasswordChar
        ' The handler is called twice. The first call must change the password char and the second
        ' must restore it.
        CallHandler(m, "PictureBox1_Click")
        Assert.NotEqual(before, m.TextBox1.PasswordChar)
        CallHandler(m, "PictureBox1_Click")
        Assert.Equal(before, m.TextBox1.PasswordChar)

        m.ComboBox20.SelectedIndex = 0
        ' Showing the tip makes frm_Tip visible with the Chinese text in Label1; Set_Tip_Hide
        ' hides it again.
        m.Set_Tip_Show("模式1", "模式1", "Mode 1", 300, 80)
        Assert.True(m.frm_Tip.Visible)
        Assert.Equal("模式1", m.frm_Tip.Label1.Text)
        m.Set_Tip_Hide()
        Assert.False(m.frm_Tip.Visible)
    End Sub

    <Fact>
    Public Sub ProtectPage_AlarmBoxesEnablePanels_AndCurrentsShowAmperes()
        Dim p = CType(OpenPage("Protect"), Frm_ChargeOver)
        ' Checked is set True before False. CheckedChanged fires only on a real change, so this
        ' makes the False step take effect whatever the start state.
        p.CheckBox1.Checked = True
        p.CheckBox1.Checked = False
        Assert.False(p.Panel3.Enabled)
        p.CheckBox1.Checked = True
        Assert.True(p.Panel3.Enabled)
        ' Toggling instead of setting a value keeps the check free of CheckBox6's start state.
        p.CheckBox6.Checked = Not p.CheckBox6.Checked
        Assert.Equal(p.CheckBox6.Checked, p.Panel13.Enabled)
        p.NumericUpDown30.Value = 80
        ' An input of 80 must show as 120.00A, formatted with F2 in the current culture.
        Assert.Equal((120D).ToString("F2") & "A", p.Label156.Text)
    End Sub

    <Fact>
    Public Sub SaveThenOpen_RestoresChangedValues_AndForeignFileIsRefused()
        OpenPage("Module")
        Dim f = TempFile(".hgm")
        BigConfig_Protect.ConfigList(1).IndataValue = 3560
        ' Saves 3560, then overwrites the buffer with 3000, so only the load below can bring 3560
        ' back.
        Assert.True(CurrentContr.SaveFile(f))
        BigConfig_Protect.ConfigList(1).IndataValue = 3000
        Assert.Equal("HPE100-8-150", Common.LoadConfigsName(f))
        Assert.True(CurrentContr.LoadFile(f))
        Assert.Equal(3560, BigConfig_Protect.ConfigList(1).IndataValue)

        Dim foreign = TempFile(".hgm")
        File.WriteAllText(foreign, "<Other><Name>x</Name></Other>")
        Messages.Clear()
        ' A file whose root is not the expected one gives Nothing. Pump lets the queued message
        ' reach Messages.
        Assert.Null(Common.LoadConfigsName(foreign))
        Pump(300)
        Assert.NotEmpty(Messages)
    End Sub

    <Fact>
    Public Sub SaveFile_ChecksTheName()
        OpenPage("Module")
        Dim dir = Path.GetTempPath()
        ' A bare "hgm" and a .txt name are refused. The extension check ignores case, since A.HGM
        ' is accepted.
        Assert.False(CurrentContr.SaveFile("hgm"))
        Assert.False(CurrentContr.SaveFile(Path.Combine(dir, "conf.txt")))
        Assert.True(CurrentContr.SaveFile(Path.Combine(dir, "A.HGM")))
    End Sub

    <Fact>
    Public Sub OpenFile_FewerOrExtraChildren()
        OpenPage("Module")
        Dim f = TempFile(".hgm")
        Dim keep = BigConfig_Battery.ConfigList(1).IndataValue
        ' Battery gets only its first child and Protect gets 80 children whose values equal their
        ' numbers. That is six more than the 74 Protect slots counted by the export test.
        File.WriteAllText(f, "<Controller><Info><ConName>HPE100-8-150</ConName><IFWriteContrPassword>0</IFWriteContrPassword></Info><Config>" &
                          "<Battery><N0001 Value=""1111"" /></Battery>" &
                          "<Protect>" & String.Concat(Enumerable.Range(1, 80).Select(Function(i) "<N" & i & " Value=""" & i & """ />")) & "</Protect></Config></Controller>")
        Assert.True(CurrentContr.LoadFile(f))
        Assert.Equal(1111, BigConfig_Battery.ConfigList(0).IndataValue)
        ' Slots missing from the file keep their buffer values.
        Assert.Equal(keep, BigConfig_Battery.ConfigList(1).IndataValue)
        Assert.Equal(74, BigConfig_Protect.ConfigList(73).IndataValue)
        ' Puts the buffers back to their defaults so the partial load does not leak into later
        ' tests.
        CurrentContr.InitValue()
    End Sub

    <Fact>
    Public Sub Export_WritesARowPerConfigItem()
        OpenPage("Module")
        Dim f = TempFile(".csv")
        Assert.True(CurrentContr.ExportFile(f))
        ' Read with Encoding.Default, matching the encoding the export is expected to use for its
        ' Chinese names.
        Dim lines = File.ReadAllLines(f, Text.Encoding.Default)
        Assert.Equal("ConName,HPE100", lines(0))
        Assert.Contains("Battery0001,系统标称容量," & BigConfig_Battery.ConfigList(0).IndataValue, lines)
        ' One row per item: 33 Module, 11 Battery and 74 Protect rows, 118 in all.
        Assert.Equal(33 + 11 + 74, lines.Count(Function(l) l.StartsWith("Module") Or l.StartsWith("Battery") Or l.StartsWith("Protect")))
        ' A name without the .csv extension is refused.
        Assert.False(CurrentContr.ExportFile(TempFile(".txt")))
    End Sub

    <Fact>
    Public Sub DefaultValues_PutTheBlocksBack_AndTheOpenPageShowsThem()
        Dim bat = CType(OpenPage("Battery"), Frm_Battery)
        bat.EditConfig_1.CValue = 999
        Shell().MenuDefault.PerformClick()
        Assert.Equal(BigConfig_Battery.ConfigList(0).InitValue, BigConfig_Battery.ConfigList(0).IndataValue)
        ' The page still open must show the restored default, not the 999 typed before.
        Assert.Equal(CLng(BigConfig_Battery.ConfigList(0).InitValue), bat.EditConfig_1.CValue)
    End Sub

    <Fact>
    Public Sub EditConfig_ScalesAndKeepsInputWithinRange()
        ' With CNTScale 10 and one decimal place, the number box shows CValue/10. Its limits, 30
        ' and −20, are in display units; the track bar's are raw.
        Dim ec As New EditConfig_ With {.CNTScale = 10, .CNumPoint = 1, .CNumMax = 30, .CNumMin = -20, .CTrackMin = -200, .CTrackMax = 300}
        ' 50 shows as 5.0 in the box, while the track bar holds the raw 50.
        ec.CValue = 50
        Assert.Equal(5D, ec.NumValue.Value)
        Assert.Equal(50, ec.TrackValue.Value)
        ec.NumValue.Value = 12.5D
        Assert.Equal(125L, ec.CValue)
        ' 45 is above CNumMax 30, so validation clamps it to 30, and CValue becomes 30 × 10 = 300.
        ec.NumValue.Text = "45"
        ec.NumValue.Validate()
        Assert.Equal(300L, ec.CValue)
        ' A set above the range clamps only the display to 30; CValue keeps 900.
        ec.CValue = 900
        Assert.Equal(30D, ec.NumValue.Value)
        Assert.Equal(900L, ec.CValue)
    End Sub

End Class
