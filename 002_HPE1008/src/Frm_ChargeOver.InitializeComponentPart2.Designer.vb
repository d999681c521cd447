Partial Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox23
        '
        Me.GroupBox23.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox23.Controls.Add(Me.Panel24)
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox23.Location = New System.Drawing.Point(431, 3)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox23.TabIndex = 4
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "放电高温保护"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label136)
        Me.Panel24.Controls.Add(Me.Label137)
        Me.Panel24.Controls.Add(Me.NumericUpDown46)
        Me.Panel24.Controls.Add(Me.GroupBox24)
        Me.Panel24.Controls.Add(Me.Label141)
        Me.Panel24.Controls.Add(Me.Label142)
        Me.Panel24.Controls.Add(Me.Label143)
        Me.Panel24.Controls.Add(Me.Label144)
        Me.Panel24.Controls.Add(Me.NumericUpDown48)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(3, 22)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(403, 140)
        Me.Panel24.TabIndex = 0
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(26, 115)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(96, 16)
        Me.Label136.TabIndex = 13
        Me.Label136.Text = "高温保护恢复 "
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(26, 86)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(68, 16)
        Me.Label137.TabIndex = 12
        Me.Label137.Text = "高温保护 "
        '
        'NumericUpDown46
        '
        Me.NumericUpDown46.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown46.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown46.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown46.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown46.Name = "NumericUpDown46"
        Me.NumericUpDown46.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown46.TabIndex = 20
        Me.NumericUpDown46.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox24
        '
        Me.GroupBox24.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox24.Controls.Add(Me.Panel25)
        Me.GroupBox24.Controls.Add(Me.CheckBox12)
        Me.GroupBox24.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox24.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox24.TabIndex = 1
        Me.GroupBox24.TabStop = False
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label138)
        Me.Panel25.Controls.Add(Me.Label139)
        Me.Panel25.Controls.Add(Me.NumericUpDown47)
        Me.Panel25.Controls.Add(Me.Label140)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(3, 22)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(376, 42)
        Me.Panel25.TabIndex = 0
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(249, 15)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(19, 15)
        Me.Label138.TabIndex = 19
        Me.Label138.Text = "℃"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label139.Location = New System.Drawing.Point(280, 15)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(70, 15)
        Me.Label139.TabIndex = 18
        Me.Label139.Text = "(-40-120)℃"
        '
        'NumericUpDown47
        '
        Me.NumericUpDown47.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown47.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown47.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown47.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown47.Name = "NumericUpDown47"
        Me.NumericUpDown47.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown47.TabIndex = 17
        Me.NumericUpDown47.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(5, 15)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(68, 16)
        Me.Label140.TabIndex = 2
        Me.Label140.Text = "高温告警 "
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox12.TabIndex = 1
        Me.CheckBox12.Text = "放电高温告警使能"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label141.Location = New System.Drawing.Point(301, 86)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(70, 15)
        Me.Label141.TabIndex = 21
        Me.Label141.Text = "(-40-120)℃"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(270, 115)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(19, 15)
        Me.Label142.TabIndex = 25
        Me.Label142.Text = "℃"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(270, 86)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(19, 15)
        Me.Label143.TabIndex = 22
        Me.Label143.Text = "℃"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label144.Location = New System.Drawing.Point(301, 115)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(70, 15)
        Me.Label144.TabIndex = 24
        Me.Label144.Text = "(-40-120)℃"
        '
        'NumericUpDown48
        '
        Me.NumericUpDown48.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown48.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown48.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown48.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown48.Name = "NumericUpDown48"
        Me.NumericUpDown48.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown48.TabIndex = 23
        Me.NumericUpDown48.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox21
        '
        Me.GroupBox21.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox21.Controls.Add(Me.Panel22)
        Me.GroupBox21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox21.Location = New System.Drawing.Point(431, 802)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "充电低温保护"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label127)
        Me.Panel22.Controls.Add(Me.Label128)
        Me.Panel22.Controls.Add(Me.NumericUpDown43)
        Me.Panel22.Controls.Add(Me.GroupBox22)
        Me.Panel22.Controls.Add(Me.Label132)
        Me.Panel22.Controls.Add(Me.Label133)
        Me.Panel22.Controls.Add(Me.Label134)
        Me.Panel22.Controls.Add(Me.Label135)
        Me.Panel22.Controls.Add(Me.NumericUpDown45)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 22)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(403, 140)
        Me.Panel22.TabIndex = 0
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(26, 115)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(96, 16)
        Me.Label127.TabIndex = 13
        Me.Label127.Text = "低温保护恢复 "
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(26, 86)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(68, 16)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "低温保护 "
        '
        'NumericUpDown43
        '
        Me.NumericUpDown43.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown43.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown43.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown43.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown43.Name = "NumericUpDown43"
        Me.NumericUpDown43.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown43.TabIndex = 20
        Me.NumericUpDown43.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox22
        '
        Me.GroupBox22.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox22.Controls.Add(Me.Panel23)
        Me.GroupBox22.Controls.Add(Me.CheckBox11)
        Me.GroupBox22.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox22.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox22.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label129)
        Me.Panel23.Controls.Add(Me.Label130)
        Me.Panel23.Controls.Add(Me.NumericUpDown44)
        Me.Panel23.Controls.Add(Me.Label131)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(3, 22)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(376, 42)
        Me.Panel23.TabIndex = 0
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(249, 15)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(19, 15)
        Me.Label129.TabIndex = 19
        Me.Label129.Text = "℃"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label130.Location = New System.Drawing.Point(280, 15)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(70, 15)
        Me.Label130.TabIndex = 18
        Me.Label130.Text = "(-40-120)℃"
        '
        'NumericUpDown44
        '
        Me.NumericUpDown44.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown44.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown44.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown44.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown44.Name = "NumericUpDown44"
        Me.NumericUpDown44.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown44.TabIndex = 17
        Me.NumericUpDown44.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(5, 15)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(68, 16)
        Me.Label131.TabIndex = 2
        Me.Label131.Text = "低温告警 "
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.ForeColor = System.Drawing.Color.Black
        Me.CheckBox11.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Text = "充电低温告警使能"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label132.Location = New System.Drawing.Point(301, 86)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(70, 15)
        Me.Label132.TabIndex = 21
        Me.Label132.Text = "(-40-120)℃"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(270, 115)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(19, 15)
        Me.Label133.TabIndex = 25
        Me.Label133.Text = "℃"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(270, 86)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(19, 15)
        Me.Label134.TabIndex = 22
        Me.Label134.Text = "℃"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label135.Location = New System.Drawing.Point(301, 115)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(70, 15)
        Me.Label135.TabIndex = 24
        Me.Label135.Text = "(-40-120)℃"
        '
        'NumericUpDown45
        '
        Me.NumericUpDown45.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown45.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown45.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown45.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown45.Name = "NumericUpDown45"
        Me.NumericUpDown45.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown45.TabIndex = 23
        Me.NumericUpDown45.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox19
        '
        Me.GroupBox19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox19.Controls.Add(Me.Panel20)
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox19.Location = New System.Drawing.Point(19, 825)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox19.TabIndex = 3
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "充电高温保护"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label118)
        Me.Panel20.Controls.Add(Me.Label119)
        Me.Panel20.Controls.Add(Me.NumericUpDown40)
        Me.Panel20.Controls.Add(Me.GroupBox20)
        Me.Panel20.Controls.Add(Me.Label123)
        Me.Panel20.Controls.Add(Me.Label124)
        Me.Panel20.Controls.Add(Me.Label125)
        Me.Panel20.Controls.Add(Me.Label126)
        Me.Panel20.Controls.Add(Me.NumericUpDown42)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(3, 22)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(403, 140)
        Me.Panel20.TabIndex = 0
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(26, 115)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(96, 16)
        Me.Label118.TabIndex = 13
        Me.Label118.Text = "高温保护恢复 "
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(26, 86)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(68, 16)
        Me.Label119.TabIndex = 12
        Me.Label119.Text = "高温保护 "
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown40.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown40.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown40.TabIndex = 20
        Me.NumericUpDown40.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox20
        '
        Me.GroupBox20.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox20.Controls.Add(Me.Panel21)
        Me.GroupBox20.Controls.Add(Me.CheckBox10)
        Me.GroupBox20.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox20.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox20.TabIndex = 1
        Me.GroupBox20.TabStop = False
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label120)
        Me.Panel21.Controls.Add(Me.Label121)
        Me.Panel21.Controls.Add(Me.NumericUpDown41)
        Me.Panel21.Controls.Add(Me.Label122)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(3, 22)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(376, 42)
        Me.Panel21.TabIndex = 0
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(249, 15)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(19, 15)
        Me.Label120.TabIndex = 19
        Me.Label120.Text = "℃"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label121.Location = New System.Drawing.Point(280, 15)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(70, 15)
        Me.Label121.TabIndex = 18
        Me.Label121.Text = "(-40-120)℃"
        '
        'NumericUpDown41
        '
        Me.NumericUpDown41.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown41.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown41.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown41.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown41.TabIndex = 17
        Me.NumericUpDown41.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(5, 15)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(68, 16)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "高温告警 "
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "充电高温告警使能"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label123.Location = New System.Drawing.Point(301, 86)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(70, 15)
        Me.Label123.TabIndex = 21
        Me.Label123.Text = "(-40-120)℃"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(270, 115)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(19, 15)
        Me.Label124.TabIndex = 25
        Me.Label124.Text = "℃"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(270, 86)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(19, 15)
        Me.Label125.TabIndex = 22
        Me.Label125.Text = "℃"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label126.Location = New System.Drawing.Point(301, 115)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(70, 15)
        Me.Label126.TabIndex = 24
        Me.Label126.Text = "(-40-120)℃"
        '
        'NumericUpDown42
        '
        Me.NumericUpDown42.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown42.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown42.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown42.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown42.Name = "NumericUpDown42"
        Me.NumericUpDown42.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown42.TabIndex = 23
        Me.NumericUpDown42.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox17
        '
        Me.GroupBox17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox17.Controls.Add(Me.Panel18)
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox17.Location = New System.Drawing.Point(19, 654)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "环境高温保护"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label109)
        Me.Panel18.Controls.Add(Me.Label110)
        Me.Panel18.Controls.Add(Me.NumericUpDown37)
        Me.Panel18.Controls.Add(Me.GroupBox18)
        Me.Panel18.Controls.Add(Me.Label114)
        Me.Panel18.Controls.Add(Me.Label115)
        Me.Panel18.Controls.Add(Me.Label116)
        Me.Panel18.Controls.Add(Me.Label117)
        Me.Panel18.Controls.Add(Me.NumericUpDown39)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(3, 22)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(403, 140)
        Me.Panel18.TabIndex = 0
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(26, 115)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(96, 16)
        Me.Label109.TabIndex = 13
        Me.Label109.Text = "高温保护恢复 "
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(26, 86)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(68, 16)
        Me.Label110.TabIndex = 12
        Me.Label110.Text = "高温保护 "
        '
        'NumericUpDown37
        '
        Me.NumericUpDown37.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown37.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown37.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown37.TabIndex = 20
        Me.NumericUpDown37.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox18
        '
        Me.GroupBox18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox18.Controls.Add(Me.Panel19)
        Me.GroupBox18.Controls.Add(Me.CheckBox9)
        Me.GroupBox18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox18.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label111)
        Me.Panel19.Controls.Add(Me.Label112)
        Me.Panel19.Controls.Add(Me.NumericUpDown38)
        Me.Panel19.Controls.Add(Me.Label113)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(3, 22)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(376, 42)
        Me.Panel19.TabIndex = 0
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(249, 15)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(19, 15)
        Me.Label111.TabIndex = 19
        Me.Label111.Text = "℃"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label112.Location = New System.Drawing.Point(280, 15)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(70, 15)
        Me.Label112.TabIndex = 18
        Me.Label112.Text = "(-40-120)℃"
        '
        'NumericUpDown38
        '
        Me.NumericUpDown38.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown38.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown38.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown38.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown38.TabIndex = 17
        Me.NumericUpDown38.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(5, 15)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(68, 16)
        Me.Label113.TabIndex = 2
        Me.Label113.Text = "高温告警 "
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Text = "环境高温告警使能"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label114.Location = New System.Drawing.Point(301, 86)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(70, 15)
        Me.Label114.TabIndex = 21
        Me.Label114.Text = "(-40-120)℃"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(270, 115)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(19, 15)
        Me.Label115.TabIndex = 25
        Me.Label115.Text = "℃"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(270, 86)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(19, 15)
        Me.Label116.TabIndex = 22
        Me.Label116.Text = "℃"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label117.Location = New System.Drawing.Point(301, 115)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(70, 15)
        Me.Label117.TabIndex = 24
        Me.Label117.Text = "(-40-120)℃"
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown39.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown39.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown39.TabIndex = 23
        Me.NumericUpDown39.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox15
        '
        Me.GroupBox15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox15.Controls.Add(Me.Panel16)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox15.Location = New System.Drawing.Point(431, 631)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "环境低温保护"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label91)
        Me.Panel16.Controls.Add(Me.Label100)
        Me.Panel16.Controls.Add(Me.NumericUpDown33)
        Me.Panel16.Controls.Add(Me.GroupBox16)
        Me.Panel16.Controls.Add(Me.Label105)
        Me.Panel16.Controls.Add(Me.Label106)
        Me.Panel16.Controls.Add(Me.Label107)
        Me.Panel16.Controls.Add(Me.Label108)
        Me.Panel16.Controls.Add(Me.NumericUpDown36)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(3, 22)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(403, 140)
        Me.Panel16.TabIndex = 0
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(26, 115)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(96, 16)
        Me.Label91.TabIndex = 13
        Me.Label91.Text = "低温保护恢复 "
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(26, 86)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(68, 16)
        Me.Label100.TabIndex = 12
        Me.Label100.Text = "低温保护 "
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown33.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown33.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown33.TabIndex = 20
        Me.NumericUpDown33.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox16
        '
        Me.GroupBox16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox16.Controls.Add(Me.Panel17)
        Me.GroupBox16.Controls.Add(Me.CheckBox8)
        Me.GroupBox16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox16.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label102)
        Me.Panel17.Controls.Add(Me.Label103)
        Me.Panel17.Controls.Add(Me.NumericUpDown35)
        Me.Panel17.Controls.Add(Me.Label104)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(3, 22)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(376, 42)
        Me.Panel17.TabIndex = 0
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(249, 15)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(19, 15)
        Me.Label102.TabIndex = 19
        Me.Label102.Text = "℃"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label103.Location = New System.Drawing.Point(280, 15)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(70, 15)
        Me.Label103.TabIndex = 18
        Me.Label103.Text = "(-40-120)℃"
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown35.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown35.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown35.TabIndex = 17
        Me.NumericUpDown35.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(5, 15)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(68, 16)
        Me.Label104.TabIndex = 2
        Me.Label104.Text = "低温告警 "
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Text = "环境低温告警使能"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label105.Location = New System.Drawing.Point(301, 86)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(70, 15)
        Me.Label105.TabIndex = 21
        Me.Label105.Text = "(-40-120)℃"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(270, 115)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(19, 15)
        Me.Label106.TabIndex = 25
        Me.Label106.Text = "℃"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(270, 86)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(19, 15)
        Me.Label107.TabIndex = 22
        Me.Label107.Text = "℃"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label108.Location = New System.Drawing.Point(301, 115)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(70, 15)
        Me.Label108.TabIndex = 24
        Me.Label108.Text = "(-40-120)℃"
        '
        'NumericUpDown36
        '
        Me.NumericUpDown36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown36.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown36.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown36.TabIndex = 23
        Me.NumericUpDown36.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox13
        '
        Me.GroupBox13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox13.Controls.Add(Me.Panel14)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(846, 682)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "MOS高温保护"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label92)
        Me.Panel14.Controls.Add(Me.Label93)
        Me.Panel14.Controls.Add(Me.NumericUpDown31)
        Me.Panel14.Controls.Add(Me.GroupBox14)
        Me.Panel14.Controls.Add(Me.Label97)
        Me.Panel14.Controls.Add(Me.Label98)
        Me.Panel14.Controls.Add(Me.Label99)
        Me.Panel14.Controls.Add(Me.Label101)
        Me.Panel14.Controls.Add(Me.NumericUpDown34)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(3, 22)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(403, 140)
        Me.Panel14.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(26, 115)
        Me.Label92.Name = "Label92"
    End Sub
End Class
