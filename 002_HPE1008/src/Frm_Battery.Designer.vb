<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Battery
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditConfig_4 = New SmartGen.EditConfig_()
        Me.EditConfig_3 = New SmartGen.EditConfig_()
        Me.EditConfig_13 = New SmartGen.EditConfig_()
        Me.EditConfig_10 = New SmartGen.EditConfig_()
        Me.EditConfig_9 = New SmartGen.EditConfig_()
        Me.EditConfig_8 = New SmartGen.EditConfig_()
        Me.EditConfig_7 = New SmartGen.EditConfig_()
        Me.EditConfig_6 = New SmartGen.EditConfig_()
        Me.EditConfig_5 = New SmartGen.EditConfig_()
        Me.EditConfig_2 = New SmartGen.EditConfig_()
        Me.EditConfig_1 = New SmartGen.EditConfig_()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(19, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(851, 602)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(17, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(815, 393)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "电池模块"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_13)
        Me.Panel2.Controls.Add(Me.EditConfig_10)
        Me.Panel2.Controls.Add(Me.EditConfig_9)
        Me.Panel2.Controls.Add(Me.EditConfig_8)
        Me.Panel2.Controls.Add(Me.EditConfig_7)
        Me.Panel2.Controls.Add(Me.EditConfig_6)
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(809, 368)
        Me.Panel2.TabIndex = 0
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "手动加热开启温度"
        Me.EditConfig_4.CNTScale = CType(10, Long)
        Me.EditConfig_4.CNumIncrement = 0.1R
        Me.EditConfig_4.CNumMax = 30.0R
        Me.EditConfig_4.CNumMin = -20.0R
        Me.EditConfig_4.CNumPoint = 1.0R
        Me.EditConfig_4.CNumRightMove = CType(60, Long)
        Me.EditConfig_4.CRange = "(-20.0-30.0)℃"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 300.0R
        Me.EditConfig_4.CTrackMin = -200.0R
        Me.EditConfig_4.CUnit = "℃"
        Me.EditConfig_4.CValue = CType(50, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_4.Location = New System.Drawing.Point(22, 301)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_4.TabIndex = 41
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "自动加热开启温度"
        Me.EditConfig_3.CNTScale = CType(10, Long)
        Me.EditConfig_3.CNumIncrement = 0.1R
        Me.EditConfig_3.CNumMax = 30.0R
        Me.EditConfig_3.CNumMin = -20.0R
        Me.EditConfig_3.CNumPoint = 1.0R
        Me.EditConfig_3.CNumRightMove = CType(60, Long)
        Me.EditConfig_3.CRange = "(-20.0-30.0)℃"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 300.0R
        Me.EditConfig_3.CTrackMin = -200.0R
        Me.EditConfig_3.CUnit = "℃"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_3.Location = New System.Drawing.Point(22, 272)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_3.TabIndex = 40
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "自放电SOC"
        Me.EditConfig_13.CNTScale = CType(10, Long)
        Me.EditConfig_13.CNumIncrement = 0.1R
        Me.EditConfig_13.CNumMax = 10.0R
        Me.EditConfig_13.CNumMin = 0.0R
        Me.EditConfig_13.CNumPoint = 1.0R
        Me.EditConfig_13.CNumRightMove = CType(60, Long)
        Me.EditConfig_13.CRange = "(0.0-10.0)%"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 100.0R
        Me.EditConfig_13.CTrackMin = 0.0R
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(10, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_13.Location = New System.Drawing.Point(22, 243)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_13.TabIndex = 39
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "满充截止电流"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 10000.0R
        Me.EditConfig_10.CNumMin = 50.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CNumRightMove = CType(60, Long)
        Me.EditConfig_10.CRange = "(50-10000)mA"
        Me.EditConfig_10.CRangeRightMove = CType(0, Long)
        Me.EditConfig_10.CTrackMax = 10000.0R
        Me.EditConfig_10.CTrackMin = 50.0R
        Me.EditConfig_10.CUnit = "mA"
        Me.EditConfig_10.CValue = CType(5000, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_10.Location = New System.Drawing.Point(22, 214)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_10.TabIndex = 9
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "预满充SOC"
        Me.EditConfig_9.CNTScale = CType(10, Long)
        Me.EditConfig_9.CNumIncrement = 0.1R
        Me.EditConfig_9.CNumMax = 100.0R
        Me.EditConfig_9.CNumMin = 80.0R
        Me.EditConfig_9.CNumPoint = 1.0R
        Me.EditConfig_9.CNumRightMove = CType(60, Long)
        Me.EditConfig_9.CRange = "(80.0-100.0)%"
        Me.EditConfig_9.CRangeRightMove = CType(0, Long)
        Me.EditConfig_9.CTrackMax = 1000.0R
        Me.EditConfig_9.CTrackMin = 800.0R
        Me.EditConfig_9.CUnit = "%"
        Me.EditConfig_9.CValue = CType(950, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_9.Location = New System.Drawing.Point(22, 185)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_9.TabIndex = 8
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "单体休眠延时"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1.0R
        Me.EditConfig_8.CNumMax = 120.0R
        Me.EditConfig_8.CNumMin = 1.0R
        Me.EditConfig_8.CNumPoint = 0.0R
        Me.EditConfig_8.CNumRightMove = CType(60, Long)
        Me.EditConfig_8.CRange = "(1-120)min"
        Me.EditConfig_8.CRangeRightMove = CType(0, Long)
        Me.EditConfig_8.CTrackMax = 120.0R
        Me.EditConfig_8.CTrackMin = 1.0R
        Me.EditConfig_8.CUnit = "min"
        Me.EditConfig_8.CValue = CType(50, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_8.Location = New System.Drawing.Point(22, 156)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_8.TabIndex = 7
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "单体休眠电压"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1.0R
        Me.EditConfig_7.CNumMax = 5000.0R
        Me.EditConfig_7.CNumMin = 2000.0R
        Me.EditConfig_7.CNumPoint = 0.0R
        Me.EditConfig_7.CNumRightMove = CType(60, Long)
        Me.EditConfig_7.CRange = "(2000-5000)mV"
        Me.EditConfig_7.CRangeRightMove = CType(0, Long)
        Me.EditConfig_7.CTrackMax = 5000.0R
        Me.EditConfig_7.CTrackMin = 2000.0R
        Me.EditConfig_7.CUnit = "mV"
        Me.EditConfig_7.CValue = CType(2500, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_7.Location = New System.Drawing.Point(22, 127)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_7.TabIndex = 6
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "均衡开启压差"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1.0R
        Me.EditConfig_6.CNumMax = 1000.0R
        Me.EditConfig_6.CNumMin = 0.0R
        Me.EditConfig_6.CNumPoint = 0.0R
        Me.EditConfig_6.CNumRightMove = CType(60, Long)
        Me.EditConfig_6.CRange = "(0-1000)mV"
        Me.EditConfig_6.CRangeRightMove = CType(0, Long)
        Me.EditConfig_6.CTrackMax = 1000.0R
        Me.EditConfig_6.CTrackMin = 0.0R
        Me.EditConfig_6.CUnit = "mV"
        Me.EditConfig_6.CValue = CType(50, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_6.Location = New System.Drawing.Point(22, 98)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_6.TabIndex = 5
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "均衡开启电压"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 5000.0R
        Me.EditConfig_5.CNumMin = 2000.0R
        Me.EditConfig_5.CNumPoint = 0.0R
        Me.EditConfig_5.CNumRightMove = CType(60, Long)
        Me.EditConfig_5.CRange = "(2000-5000)mV"
        Me.EditConfig_5.CRangeRightMove = CType(0, Long)
        Me.EditConfig_5.CTrackMax = 5000.0R
        Me.EditConfig_5.CTrackMin = 2000.0R
        Me.EditConfig_5.CUnit = "mV"
        Me.EditConfig_5.CValue = CType(2500, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_5.Location = New System.Drawing.Point(22, 69)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_5.TabIndex = 4
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "系统总容量"
        Me.EditConfig_2.CNTScale = CType(10, Long)
        Me.EditConfig_2.CNumIncrement = 0.1R
        Me.EditConfig_2.CNumMax = 600.0R
        Me.EditConfig_2.CNumMin = 1.0R
        Me.EditConfig_2.CNumPoint = 1.0R
        Me.EditConfig_2.CNumRightMove = CType(60, Long)
        Me.EditConfig_2.CRange = "(1-600.0)Ah"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 6000.0R
        Me.EditConfig_2.CTrackMin = 10.0R
        Me.EditConfig_2.CUnit = "Ah"
        Me.EditConfig_2.CValue = CType(11, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_2.Location = New System.Drawing.Point(22, 40)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_2.TabIndex = 1
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "系统标称容量"
        Me.EditConfig_1.CNTScale = CType(10, Long)
        Me.EditConfig_1.CNumIncrement = 0.1R
        Me.EditConfig_1.CNumMax = 600.0R
        Me.EditConfig_1.CNumMin = 1.0R
        Me.EditConfig_1.CNumPoint = 1.0R
        Me.EditConfig_1.CNumRightMove = CType(60, Long)
        Me.EditConfig_1.CRange = "(1-600.0)Ah"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 6000.0R
        Me.EditConfig_1.CTrackMin = 10.0R
        Me.EditConfig_1.CUnit = "Ah"
        Me.EditConfig_1.CValue = CType(11, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = SmartGen.EditConfig_.CVType.CView
        Me.EditConfig_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditConfig_1.Location = New System.Drawing.Point(22, 11)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(775, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'Frm_Battery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 621)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Battery"
        Me.Text = "Frm_ATS"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_2 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_5 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_7 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_6 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_8 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_9 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_10 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_13 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_4 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_3 As SmartGen.EditConfig_
End Class
