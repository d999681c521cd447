<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Tempture
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.EditConfig_19 = New SmartGen.EditConfig_()
        Me.EditConfig_20 = New SmartGen.EditConfig_()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.EditConfig_21 = New SmartGen.EditConfig_()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.EditConfig_16 = New SmartGen.EditConfig_()
        Me.EditConfig_17 = New SmartGen.EditConfig_()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.EditConfig_18 = New SmartGen.EditConfig_()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.EditConfig_13 = New SmartGen.EditConfig_()
        Me.EditConfig_14 = New SmartGen.EditConfig_()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.EditConfig_15 = New SmartGen.EditConfig_()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.EditConfig_10 = New SmartGen.EditConfig_()
        Me.EditConfig_11 = New SmartGen.EditConfig_()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.EditConfig_12 = New SmartGen.EditConfig_()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.EditConfig_9 = New SmartGen.EditConfig_()
        Me.EditConfig_8 = New SmartGen.EditConfig_()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.EditConfig_7 = New SmartGen.EditConfig_()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EditConfig_6 = New SmartGen.EditConfig_()
        Me.EditConfig_5 = New SmartGen.EditConfig_()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.EditConfig_4 = New SmartGen.EditConfig_()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditConfig_3 = New SmartGen.EditConfig_()
        Me.EditConfig_2 = New SmartGen.EditConfig_()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EditConfig_1 = New SmartGen.EditConfig_()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 1500)
        Me.Panel1.TabIndex = 4
        '
        'GroupBox13
        '
        Me.GroupBox13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox13.Controls.Add(Me.Panel14)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(25, 1294)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "放电低温保护"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.EditConfig_19)
        Me.Panel14.Controls.Add(Me.EditConfig_20)
        Me.Panel14.Controls.Add(Me.GroupBox14)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(3, 22)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(823, 176)
        Me.Panel14.TabIndex = 0
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "低温保护恢复"
        Me.EditConfig_19.CNTScale = 1
        Me.EditConfig_19.CNumIncrement = 1.0R
        Me.EditConfig_19.CNumMax = 120.0R
        Me.EditConfig_19.CNumMin = -40.0R
        Me.EditConfig_19.CNumPoint = 0.0R
        Me.EditConfig_19.CNumRightMove = 20
        Me.EditConfig_19.CRange = "(-40-120)℃"
        Me.EditConfig_19.CRangeRightMove = 0
        Me.EditConfig_19.CTrackMax = 120.0R
        Me.EditConfig_19.CTrackMin = -40.0R
        Me.EditConfig_19.CUnit = "℃"
        Me.EditConfig_19.CValue = CType(120, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(24, 123)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_19.TabIndex = 6
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "低温保护"
        Me.EditConfig_20.CNTScale = 1
        Me.EditConfig_20.CNumIncrement = 1.0R
        Me.EditConfig_20.CNumMax = 120.0R
        Me.EditConfig_20.CNumMin = -40.0R
        Me.EditConfig_20.CNumPoint = 0.0R
        Me.EditConfig_20.CNumRightMove = 20
        Me.EditConfig_20.CRange = "(-40-120)℃"
        Me.EditConfig_20.CRangeRightMove = 0
        Me.EditConfig_20.CTrackMax = 120.0R
        Me.EditConfig_20.CTrackMin = -40.0R
        Me.EditConfig_20.CUnit = "℃"
        Me.EditConfig_20.CValue = CType(120, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(24, 94)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_20.TabIndex = 5
        '
        'GroupBox14
        '
        Me.GroupBox14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox14.Controls.Add(Me.Panel15)
        Me.GroupBox14.Controls.Add(Me.CheckBox7)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox14.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.EditConfig_21)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(3, 22)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(752, 42)
        Me.Panel15.TabIndex = 0
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "低温告警"
        Me.EditConfig_21.CNTScale = 1
        Me.EditConfig_21.CNumIncrement = 1.0R
        Me.EditConfig_21.CNumMax = 120.0R
        Me.EditConfig_21.CNumMin = -40.0R
        Me.EditConfig_21.CNumPoint = 0.0R
        Me.EditConfig_21.CNumRightMove = 20
        Me.EditConfig_21.CRange = "(-40-120)℃"
        Me.EditConfig_21.CRangeRightMove = 0
        Me.EditConfig_21.CTrackMax = 120.0R
        Me.EditConfig_21.CTrackMin = -40.0R
        Me.EditConfig_21.CUnit = "℃"
        Me.EditConfig_21.CValue = CType(120, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_21.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_21.TabIndex = 2
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "放电低温告警使能"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox11.Controls.Add(Me.Panel12)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(25, 1075)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "放电高温保护"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.EditConfig_16)
        Me.Panel12.Controls.Add(Me.EditConfig_17)
        Me.Panel12.Controls.Add(Me.GroupBox12)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(3, 22)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(823, 176)
        Me.Panel12.TabIndex = 0
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "高温保护恢复"
        Me.EditConfig_16.CNTScale = 1
        Me.EditConfig_16.CNumIncrement = 1.0R
        Me.EditConfig_16.CNumMax = 120.0R
        Me.EditConfig_16.CNumMin = -40.0R
        Me.EditConfig_16.CNumPoint = 0.0R
        Me.EditConfig_16.CNumRightMove = 20
        Me.EditConfig_16.CRange = "(-40-120)℃"
        Me.EditConfig_16.CRangeRightMove = 0
        Me.EditConfig_16.CTrackMax = 120.0R
        Me.EditConfig_16.CTrackMin = -40.0R
        Me.EditConfig_16.CUnit = "℃"
        Me.EditConfig_16.CValue = CType(120, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(24, 123)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_16.TabIndex = 5
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "高温保护"
        Me.EditConfig_17.CNTScale = 1
        Me.EditConfig_17.CNumIncrement = 1.0R
        Me.EditConfig_17.CNumMax = 120.0R
        Me.EditConfig_17.CNumMin = -40.0R
        Me.EditConfig_17.CNumPoint = 0.0R
        Me.EditConfig_17.CNumRightMove = 20
        Me.EditConfig_17.CRange = "(-40-120)℃"
        Me.EditConfig_17.CRangeRightMove = 0
        Me.EditConfig_17.CTrackMax = 120.0R
        Me.EditConfig_17.CTrackMin = -40.0R
        Me.EditConfig_17.CUnit = "℃"
        Me.EditConfig_17.CValue = CType(120, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(24, 94)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_17.TabIndex = 4
        '
        'GroupBox12
        '
        Me.GroupBox12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox12.Controls.Add(Me.Panel13)
        Me.GroupBox12.Controls.Add(Me.CheckBox6)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.EditConfig_18)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(3, 22)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(752, 42)
        Me.Panel13.TabIndex = 0
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "高温告警"
        Me.EditConfig_18.CNTScale = 1
        Me.EditConfig_18.CNumIncrement = 1.0R
        Me.EditConfig_18.CNumMax = 120.0R
        Me.EditConfig_18.CNumMin = -40.0R
        Me.EditConfig_18.CNumPoint = 0.0R
        Me.EditConfig_18.CNumRightMove = 20
        Me.EditConfig_18.CRange = "(-40-120)℃"
        Me.EditConfig_18.CRangeRightMove = 0
        Me.EditConfig_18.CTrackMax = 120.0R
        Me.EditConfig_18.CTrackMin = -40.0R
        Me.EditConfig_18.CUnit = "℃"
        Me.EditConfig_18.CValue = CType(120, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_18.TabIndex = 1
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "放电高温告警使能"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(25, 855)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "充电低温保护"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.EditConfig_13)
        Me.Panel10.Controls.Add(Me.EditConfig_14)
        Me.Panel10.Controls.Add(Me.GroupBox10)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(823, 176)
        Me.Panel10.TabIndex = 0
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "低温保护恢复"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1.0R
        Me.EditConfig_13.CNumMax = 120.0R
        Me.EditConfig_13.CNumMin = -40.0R
        Me.EditConfig_13.CNumPoint = 0.0R
        Me.EditConfig_13.CNumRightMove = 20
        Me.EditConfig_13.CRange = "(-40-120)℃"
        Me.EditConfig_13.CRangeRightMove = 0
        Me.EditConfig_13.CTrackMax = 120.0R
        Me.EditConfig_13.CTrackMin = -40.0R
        Me.EditConfig_13.CUnit = "℃"
        Me.EditConfig_13.CValue = CType(120, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(27, 123)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_13.TabIndex = 6
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "低温保护"
        Me.EditConfig_14.CNTScale = 1
        Me.EditConfig_14.CNumIncrement = 1.0R
        Me.EditConfig_14.CNumMax = 120.0R
        Me.EditConfig_14.CNumMin = -40.0R
        Me.EditConfig_14.CNumPoint = 0.0R
        Me.EditConfig_14.CNumRightMove = 20
        Me.EditConfig_14.CRange = "(-40-120)℃"
        Me.EditConfig_14.CRangeRightMove = 0
        Me.EditConfig_14.CTrackMax = 120.0R
        Me.EditConfig_14.CTrackMin = -40.0R
        Me.EditConfig_14.CUnit = "℃"
        Me.EditConfig_14.CValue = CType(120, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(27, 94)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_14.TabIndex = 5
        '
        'GroupBox10
        '
        Me.GroupBox10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox10.Controls.Add(Me.Panel11)
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.EditConfig_15)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(3, 22)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(752, 42)
        Me.Panel11.TabIndex = 0
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "低温告警"
        Me.EditConfig_15.CNTScale = 1
        Me.EditConfig_15.CNumIncrement = 1.0R
        Me.EditConfig_15.CNumMax = 120.0R
        Me.EditConfig_15.CNumMin = -40.0R
        Me.EditConfig_15.CNumPoint = 0.0R
        Me.EditConfig_15.CNumRightMove = 20
        Me.EditConfig_15.CRange = "(-40-120)℃"
        Me.EditConfig_15.CRangeRightMove = 0
        Me.EditConfig_15.CTrackMax = 120.0R
        Me.EditConfig_15.CTrackMin = -40.0R
        Me.EditConfig_15.CUnit = "℃"
        Me.EditConfig_15.CValue = CType(120, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_15.TabIndex = 2
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "充电低温告警使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(25, 644)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "充电高温保护"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.EditConfig_10)
        Me.Panel8.Controls.Add(Me.EditConfig_11)
        Me.Panel8.Controls.Add(Me.GroupBox8)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 22)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(823, 176)
        Me.Panel8.TabIndex = 0
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "高温保护恢复"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 120.0R
        Me.EditConfig_10.CNumMin = -40.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CNumRightMove = 20
        Me.EditConfig_10.CRange = "(-40-120)℃"
        Me.EditConfig_10.CRangeRightMove = 0
        Me.EditConfig_10.CTrackMax = 120.0R
        Me.EditConfig_10.CTrackMin = -40.0R
        Me.EditConfig_10.CUnit = "℃"
        Me.EditConfig_10.CValue = CType(120, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(27, 123)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_10.TabIndex = 5
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "高温保护"
        Me.EditConfig_11.CNTScale = 1
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 120.0R
        Me.EditConfig_11.CNumMin = -40.0R
        Me.EditConfig_11.CNumPoint = 0.0R
        Me.EditConfig_11.CNumRightMove = 20
        Me.EditConfig_11.CRange = "(-40-120)℃"
        Me.EditConfig_11.CRangeRightMove = 0
        Me.EditConfig_11.CTrackMax = 120.0R
        Me.EditConfig_11.CTrackMin = -40.0R
        Me.EditConfig_11.CUnit = "℃"
        Me.EditConfig_11.CValue = CType(120, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(27, 94)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_11.TabIndex = 4
        '
        'GroupBox8
        '
        Me.GroupBox8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Controls.Add(Me.CheckBox4)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.EditConfig_12)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 22)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(752, 42)
        Me.Panel9.TabIndex = 0
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "高温告警"
        Me.EditConfig_12.CNTScale = 1
        Me.EditConfig_12.CNumIncrement = 1.0R
        Me.EditConfig_12.CNumMax = 120.0R
        Me.EditConfig_12.CNumMin = -40.0R
        Me.EditConfig_12.CNumPoint = 0.0R
        Me.EditConfig_12.CNumRightMove = 20
        Me.EditConfig_12.CRange = "(-40-120)℃"
        Me.EditConfig_12.CRangeRightMove = 0
        Me.EditConfig_12.CTrackMax = 120.0R
        Me.EditConfig_12.CTrackMin = -40.0R
        Me.EditConfig_12.CUnit = "℃"
        Me.EditConfig_12.CValue = CType(120, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_12.TabIndex = 1
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "充电高温告警使能"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(27, 430)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "环境高温保护"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.EditConfig_9)
        Me.Panel6.Controls.Add(Me.EditConfig_8)
        Me.Panel6.Controls.Add(Me.GroupBox6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(823, 176)
        Me.Panel6.TabIndex = 0
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "高温保护恢复"
        Me.EditConfig_9.CNTScale = 1
        Me.EditConfig_9.CNumIncrement = 1.0R
        Me.EditConfig_9.CNumMax = 120.0R
        Me.EditConfig_9.CNumMin = -40.0R
        Me.EditConfig_9.CNumPoint = 0.0R
        Me.EditConfig_9.CNumRightMove = 20
        Me.EditConfig_9.CRange = "(-40-120)℃"
        Me.EditConfig_9.CRangeRightMove = 0
        Me.EditConfig_9.CTrackMax = 120.0R
        Me.EditConfig_9.CTrackMin = -40.0R
        Me.EditConfig_9.CUnit = "℃"
        Me.EditConfig_9.CValue = CType(120, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(27, 123)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_9.TabIndex = 6
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "高温保护"
        Me.EditConfig_8.CNTScale = 1
        Me.EditConfig_8.CNumIncrement = 1.0R
        Me.EditConfig_8.CNumMax = 120.0R
        Me.EditConfig_8.CNumMin = -40.0R
        Me.EditConfig_8.CNumPoint = 0.0R
        Me.EditConfig_8.CNumRightMove = 20
        Me.EditConfig_8.CRange = "(-40-120)℃"
        Me.EditConfig_8.CRangeRightMove = 0
        Me.EditConfig_8.CTrackMax = 120.0R
        Me.EditConfig_8.CTrackMin = -40.0R
        Me.EditConfig_8.CUnit = "℃"
        Me.EditConfig_8.CValue = CType(120, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(27, 94)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_8.TabIndex = 5
        '
        'GroupBox6
        '
        Me.GroupBox6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.EditConfig_7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 22)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(752, 42)
        Me.Panel7.TabIndex = 0
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "高温告警"
        Me.EditConfig_7.CNTScale = 1
        Me.EditConfig_7.CNumIncrement = 1.0R
        Me.EditConfig_7.CNumMax = 120.0R
        Me.EditConfig_7.CNumMin = -40.0R
        Me.EditConfig_7.CNumPoint = 0.0R
        Me.EditConfig_7.CNumRightMove = 20
        Me.EditConfig_7.CRange = "(-40-120)℃"
        Me.EditConfig_7.CRangeRightMove = 0
        Me.EditConfig_7.CTrackMax = 120.0R
        Me.EditConfig_7.CTrackMin = -40.0R
        Me.EditConfig_7.CUnit = "℃"
        Me.EditConfig_7.CValue = CType(120, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_7.TabIndex = 2
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "环境高温告警使能"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(27, 223)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "环境低温保护"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_6)
        Me.Panel4.Controls.Add(Me.EditConfig_5)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(823, 176)
        Me.Panel4.TabIndex = 0
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "低温保护恢复"
        Me.EditConfig_6.CNTScale = 1
        Me.EditConfig_6.CNumIncrement = 1.0R
        Me.EditConfig_6.CNumMax = 120.0R
        Me.EditConfig_6.CNumMin = -40.0R
        Me.EditConfig_6.CNumPoint = 0.0R
        Me.EditConfig_6.CNumRightMove = 20
        Me.EditConfig_6.CRange = "(-40-120)℃"
        Me.EditConfig_6.CRangeRightMove = 0
        Me.EditConfig_6.CTrackMax = 120.0R
        Me.EditConfig_6.CTrackMin = -40.0R
        Me.EditConfig_6.CUnit = "℃"
        Me.EditConfig_6.CValue = CType(120, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(27, 123)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_6.TabIndex = 6
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "低温保护"
        Me.EditConfig_5.CNTScale = 1
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 120.0R
        Me.EditConfig_5.CNumMin = -40.0R
        Me.EditConfig_5.CNumPoint = 0.0R
        Me.EditConfig_5.CNumRightMove = 20
        Me.EditConfig_5.CRange = "(-40-120)℃"
        Me.EditConfig_5.CRangeRightMove = 0
        Me.EditConfig_5.CTrackMax = 120.0R
        Me.EditConfig_5.CTrackMin = -40.0R
        Me.EditConfig_5.CUnit = "℃"
        Me.EditConfig_5.CValue = CType(120, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(27, 94)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_5.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(752, 42)
        Me.Panel5.TabIndex = 0
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "低温告警"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 120.0R
        Me.EditConfig_4.CNumMin = -40.0R
        Me.EditConfig_4.CNumPoint = 0.0R
        Me.EditConfig_4.CNumRightMove = 20
        Me.EditConfig_4.CRange = "(-40-120)℃"
        Me.EditConfig_4.CRangeRightMove = 0
        Me.EditConfig_4.CTrackMax = 120.0R
        Me.EditConfig_4.CTrackMin = -40.0R
        Me.EditConfig_4.CUnit = "℃"
        Me.EditConfig_4.CValue = CType(120, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_4.TabIndex = 2
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(146, 18)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "环境低温告警使能"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(829, 201)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MOS高温保护"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(823, 176)
        Me.Panel2.TabIndex = 0
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "高温保护恢复"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 120.0R
        Me.EditConfig_3.CNumMin = -40.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CNumRightMove = 20
        Me.EditConfig_3.CRange = "(-40-120)℃"
        Me.EditConfig_3.CRangeRightMove = 0
        Me.EditConfig_3.CTrackMax = 120.0R
        Me.EditConfig_3.CTrackMin = -40.0R
        Me.EditConfig_3.CUnit = "℃"
        Me.EditConfig_3.CValue = CType(120, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(27, 123)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_3.TabIndex = 5
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "高温保护"
        Me.EditConfig_2.CNTScale = 1
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 120.0R
        Me.EditConfig_2.CNumMin = -40.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CNumRightMove = 20
        Me.EditConfig_2.CRange = "(-40-120)℃"
        Me.EditConfig_2.CRangeRightMove = 0
        Me.EditConfig_2.CTrackMax = 120.0R
        Me.EditConfig_2.CTrackMin = -40.0R
        Me.EditConfig_2.CUnit = "℃"
        Me.EditConfig_2.CValue = CType(120, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(27, 94)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_2.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(18, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(758, 67)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(752, 42)
        Me.Panel3.TabIndex = 0
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "高温告警"
        Me.EditConfig_1.CNTScale = 1
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 120.0R
        Me.EditConfig_1.CNumMin = -40.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = 20
        Me.EditConfig_1.CRange = "(-40-120)℃"
        Me.EditConfig_1.CRangeRightMove = 0
        Me.EditConfig_1.CTrackMax = 120.0R
        Me.EditConfig_1.CTrackMin = -40.0R
        Me.EditConfig_1.CUnit = "℃"
        Me.EditConfig_1.CValue = CType(120, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(709, 29)
        Me.EditConfig_1.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(140, 18)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "MOS高温告警使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Frm_Tempture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(951, 1061)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Tempture"
        Me.Text = "Frm_Tempture"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_4 As SmartGen.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_7 As SmartGen.EditConfig_
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_12 As SmartGen.EditConfig_
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_15 As SmartGen.EditConfig_
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_18 As SmartGen.EditConfig_
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_21 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_19 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_20 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_16 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_17 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_13 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_14 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_10 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_11 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_9 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_8 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_6 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_5 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_3 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_2 As SmartGen.EditConfig_
End Class
