' Implements the HPE100 model's controller: it builds the parameter tree, opens the form that
' matches the selected node, and saves, loads and exports the three blocks BigConfig_Module,
' BigConfig_Battery and BigConfig_Protect. Saving writes each block's IndataValue list as XML in
' list order, and loading puts values back into IndataValue by position, so block names and item
' order must match between the two. Export writes the same values to CSV, labelled with enum
' member names. The node keys set in LoadTree are the strings TreeViewEvents matches on, so both
' must change together.
Imports System.Math

Public Class HPE100_8
    Inherits Common
#Region "初始化数据"

#End Region


    ''' <summary>
    ''' 初始化
    ''' </summary>
    ''' <param name="_Name">型号</param>
    ''' <remarks></remarks>
    Sub New(ByVal _Name As String)
        ' The model name is used both as the module name and the monitor name; SetInitvalue runs
        ' only while ComCmd reports the port closed, but the real-time timer starts either way.
        ModName = _Name
        ContrMonitorName = _Name

        If Not ComCmd.isOpen Then
            SetInitvalue()
        End If
        initTimer_RealTime()

    End Sub

    ''' <summary>
    ''' 升级成功后和连接时一样读取模块信息（BOOT 状态、名称、版本）；USB 连接时不读，只清除 BOOT 状态
    ''' </summary>
    Shared Sub New()
        ' A Shared constructor runs once per type, so this handler is attached once no matter how
        ' many instances are created.
        AddHandler UpdateSuccess, Sub() If USB_Com Then IsBoot = False Else ReadMoudleInfo()
    End Sub

    '加载控制器参数配置树目录


    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        Dim node1, node2, node3 As System.Windows.Forms.TreeNodeCollection
        ' Each branch uses the same node keys and only the display text differs by language, which
        ' lets TreeViewEvents switch on e.Node.Name in both languages.
        TV.Nodes.Clear()
        Select Case Language

            Case _Language.Chinese

                TV.Nodes.Add("Config", "模块配置")


                node1 = TV.Nodes("Config").Nodes
                node1.Add("Module", "模块设置")
                node1.Add("Battery", "电池模块")
                node1.Add("Protect", "保护设置")

                '-----------显示窗体----------------
                node1 = Nothing

                TV.Nodes.Add("Monitor", "模块监控")
                node2 = TV.Nodes("Monitor").Nodes
                node2.Add("Engine Status", "实时监控")
                node2.Add("History", "历史记录")
                node2.Add("Realtime", "实时记录")
                node2 = Nothing

                TV.Nodes.Add("Adjust", "模块校准")
                node3 = TV.Nodes("Adjust").Nodes
                node3.Add("TimeAdjust", "日期/时间及通讯设置")

                node3 = Nothing

            Case Else

                TV.Nodes.Add("Config", "Module")
                Dim node4 As System.Windows.Forms.TreeNodeCollection
                node4 = TV.Nodes("Config").Nodes
                node4.Add("Module", "Module Set")
                node4.Add("Battery", "Battery Set")
                node4.Add("Protect", "Protect Set")

                node4 = Nothing

                TV.Nodes.Add("Monitor", "Module Monitor")
                Dim node5 As System.Windows.Forms.TreeNodeCollection
                node5 = TV.Nodes("Monitor").Nodes
                node5.Add("Engine Status", "Realtime Monitoring")
                node5.Add("History", "Event")
                node5.Add("Realtime", "Realtime Event")

                node5 = Nothing

                TV.Nodes.Add("Adjust", "Mudule Calibrate")
                Dim node6 As System.Windows.Forms.TreeNodeCollection
                node6 = TV.Nodes("Adjust").Nodes
                node6.Add("TimeAdjust", "Data & Time & Communication")

                node6 = Nothing

        End Select

        TV.Nodes(0).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' The previously shown form is closed before fr is reassigned, so only one child form
        ' stays open in the MDI parent.
        If Not fr Is Nothing Then
            fr.Close()
        End If
        TopLable.Text = e.Node.Text
        ' A parent node key maps to the same form as its first child, for example "Config" and
        ' "Module" both open Frm_Module.
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = Frm_Module
            Case "Battery"
                fr = Frm_Battery
            Case "Protect", "ChargeOver"
                fr = Frm_ChargeOver
            Case "DisChargeOver"
                fr = Frm_DisChargeOver
            Case "CurrentOver"
                fr = Frm_CurrentOver
            Case "Tempture"
                fr = Frm_Tempture
            Case "ChargeTemp"
                fr = Frm_ChargeTemp
            Case "DisChargeTemp"
                fr = Frm_DisChargeTemp
            Case "Other"
                fr = Frm_Other
            Case "Monitor", "Engine Status"
                fr = Frm_Monitor
            Case "History" '历史记录
                fr = Frm_Event
            Case "Realtime" '实时记录
                fr = Frm_Event2
            Case "BlackBox"
                fr = Frm_DataAnalysis
            Case "Adjust", "TimeAdjust"
                fr = Frm_DateTime
            Case "Comm"
                fr = Frm_Communication
            Case "DataAdjust"
                fr = frm_Adjust
        End Select

        If fr Is Nothing Then
            Exit Sub
        End If
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        ' The form is shown maximised inside Common.Frm_MDI without a control box, so it fills the
        ' client area and is changed only through the tree.
        fr.MdiParent = Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = Windows.Forms.FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' 保存配置参数到文件
    ''' </summary>
    ''' <param name="FileName">要保存的文件名称</param>
    ''' <returns>返回是否保存成功</returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim a1 As Integer = 0
        SaveFile = False

        ' The name must have at least five characters and end in ".hgm" in any case; Mid takes the
        ' last four characters, so "a.HGM" gives ".hgm".
        If Len(FileName) < 5 Then
            Exit Function
        End If
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim objXws As System.Xml.XmlWriterSettings = New System.Xml.XmlWriterSettings()
        objXws.Indent = True
        Dim xw As System.Xml.XmlWriter

        xw = System.Xml.XmlWriter.Create(FileName, objXws)


        With xw
            Try
                ' The layout is Controller/Info (Version, ConName, IFWriteContrPassword as 1 or 0)
                ' followed by Config, which holds one element per block named after its Name.
                .WriteStartElement("Controller")  '<Controller>
                .WriteStartElement("Info")        '<Info>
                .WriteElementString("Version", Application.ProductVersion) '<Version></Version>
                .WriteElementString("ConName", ModName & "-8-150")
                .WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
                .WriteEndElement()                '</Info>

                .WriteStartElement("Config")      '<Config>

                .WriteStartElement(BigConfig_Module.Name)
                a1 = 0
                For Each item In BigConfig_Module.ConfigList
                    a1 = a1 + 1
                    ' Children are numbered from N0001 upward, but LoadBigConfig reads them back
                    ' by position, not by this number.
                    .WriteStartElement("N" & Format(a1, "0000"))
                    ' The value attribute is IndataValue, the PC-side value, not the last value
                    ' read from the module.
                    .WriteAttributeString("Value", CUInt(item.IndataValue))
                    .WriteEndElement()
                Next
                .WriteEndElement()

                .WriteStartElement(BigConfig_Battery.Name)
                a1 = 0
                For Each item In BigConfig_Battery.ConfigList
                    a1 = a1 + 1
                    .WriteStartElement("N" & Format(a1, "0000"))
                    .WriteAttributeString("Value", CUInt(item.IndataValue))
                    .WriteEndElement()
                Next
                .WriteEndElement()

                .WriteStartElement(BigConfig_Protect.Name)
                a1 = 0
                For Each item In BigConfig_Protect.ConfigList
                    a1 = a1 + 1
                    .WriteStartElement("N" & Format(a1, "0000"))
                    .WriteAttributeString("Value", CUInt(item.IndataValue))
                    .WriteEndElement()
                Next
                .WriteEndElement()

                .WriteEndElement()      '</Config>

                .WriteEndElement()      '</Controller>
                .Flush()                 '将缓冲区内容写入文件
                SaveFile = True
            Finally
                If Not xw Is Nothing Then
                    .Dispose()
                End If
            End Try
        End With
    End Function

    ''' <summary>
    ''' 加载参数文件
    ''' </summary>
    ''' <param name="FileName">要加载的文件名称</param>
    ''' <returns>返回是否加载成功</returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        LoadFile = False
        Dim xmlDoc As New System.Xml.XmlDocument()
        ' With no resolver set, Load does not fetch external DTDs or entities referenced by the
        ' file.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            Dim xmlNode1 As System.Xml.XmlNode
            xmlNode1 = xmlDoc.SelectSingleNode("//ConName")
            ' ModName is set to the fixed "HPE100" whatever the file's ConName holds.
            ModName = "HPE100"
            ReadOrNot = True
            frmMain.Text = ModName & "  V" & Application.ProductVersion
            xmlNode1 = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' If the file has no IFWriteContrPassword element, xmlNode1 is Nothing, the InnerText
            ' access throws, and the Catch returns False.
            IFWriteContrPassword = IIf(Val(xmlNode1.InnerText) = 1, True, False)

            ' Blocks load in order, so a failure in a later block leaves the earlier blocks
            ' already holding the file's values.
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Battery, xmlDoc)
            LoadBigConfig(BigConfig_Protect, xmlDoc)

            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True

            Return True
        Catch ex As Exception

            Return False
        Finally
            xmlDoc = Nothing
        End Try


    End Function

    ''' <summary>
    ''' Finds the first element anywhere in the document whose name equals BigCon.Name; if there is
    ''' none, the block is left unchanged.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim a1 As Integer = 0
        Dim xmlNode1 As System.Xml.XmlNode
        xmlNode1 = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlNode1 Is Nothing Then
            Exit Sub
        End If
        ' Child values are assigned by position: extra children are ignored, and if there are
        ' fewer children the remaining items keep their IndataValue.
        For Each xmlNode2 As System.Xml.XmlNode In xmlNode1.ChildNodes
            If a1 >= BigCon.ConfigList.Count Then
                Exit Sub
            End If
            ' Val reads the leading number of the text ("12abc" gives 12, "abc" gives 0). A
            ' missing Value attribute, or a value outside the UInt16 range, throws and makes
            ' LoadFile return False.
            BigCon.ConfigList.Item(a1).IndataValue = Val(xmlNode2.Attributes("Value").Value)
            a1 += 1
        Next
    End Sub

    Private Sub LoadStringConfig(ByVal xmlDoc As System.Xml.XmlDocument)
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    Public Overrides Function ExportFile(ByVal FileName As String) As Boolean


        Try
            Dim ind As Integer = 0
            ExportFile = False
            If Len(FileName) < 5 Then
                Exit Function
            End If
            ' This is the same last-four-characters test as SaveFile, here for ".csv".
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".csv" Then
                Exit Function
            End If
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True

            Dim BigConList As New List(Of BigConfig)
            BigConList.Add(BigConfig_Module)
            BigConList.Add(BigConfig_Battery)
            BigConList.Add(BigConfig_Protect)

            ' ZYType runs parallel to BigConList: the enum at position i names the items of the
            ' block at position i, and LastIndexOf finds that position.
            Dim ZYType As New List(Of Type)
            ZYType.Add(GetType(Config_Module))
            ZYType.Add(GetType(Config_Battery))
            ZYType.Add(GetType(Config_Protect))

            Dim EventEnumType As Type = Nothing

            ' Encoding.Default writes in the system's ANSI code page, and False overwrites any
            ' existing file.
            Using sw As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.Default)
                Dim a1 As String = ""
                Dim a2 As String = ""


                a1 = "ConName," & ContrMonitorName
                sw.WriteLine(a1)
                a1 = "Version," & Application.ProductVersion

                sw.WriteLine(a1)
                sw.WriteLine()

                For Each bigcon As BigConfig In BigConList
                    ' Each block gets its own header row and ends with a blank line.
                    sw.WriteLine("序号,配置名称,配置值")
                    ind = 0
                    EventEnumType = ZYType.Item(BigConList.LastIndexOf(bigcon))

                    For Each item In bigcon.ConfigList
                        ind = ind + 1
                        ' Each row is the block name plus a four-digit index, the enum member
                        ' whose value is index minus one, and the value; the first Module item
                        ' gives e.g. "<Name>0001,<member with value 0>,<IndataValue>".
                        sw.WriteLine(bigcon.Name & Format(ind, "0000") & "," & [Enum].GetName(EventEnumType, ind - 1) & "," & CUInt(item.IndataValue))
                    Next
                    sw.WriteLine()
                Next

                ExportFile = True
            End Using

        Catch ex As Exception
            ExportFile = False
        End Try
    End Function

End Class
