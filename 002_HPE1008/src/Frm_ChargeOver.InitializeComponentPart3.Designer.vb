Partial Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label92.Size = New System.Drawing.Size(96, 16)
        Me.Label92.TabIndex = 13
        Me.Label92.Text = "欠压保护恢复 "
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(26, 86)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(68, 16)
        Me.Label93.TabIndex = 12
        Me.Label93.Text = "高温保护 "
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown31.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown31.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown31.TabIndex = 20
        Me.NumericUpDown31.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox14
        '
        Me.GroupBox14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox14.Controls.Add(Me.Panel15)
        Me.GroupBox14.Controls.Add(Me.CheckBox7)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox14.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label94)
        Me.Panel15.Controls.Add(Me.Label95)
        Me.Panel15.Controls.Add(Me.NumericUpDown32)
        Me.Panel15.Controls.Add(Me.Label96)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(3, 22)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(376, 42)
        Me.Panel15.TabIndex = 0
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(249, 15)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(19, 15)
        Me.Label94.TabIndex = 19
        Me.Label94.Text = "℃"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label95.Location = New System.Drawing.Point(280, 15)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(70, 15)
        Me.Label95.TabIndex = 18
        Me.Label95.Text = "(-40-120)℃"
        '
        'NumericUpDown32
        '
        Me.NumericUpDown32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown32.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown32.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown32.TabIndex = 17
        Me.NumericUpDown32.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(5, 15)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(68, 16)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "高温告警 "
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(150, 20)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "MOS高温告警使能"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label97.Location = New System.Drawing.Point(301, 86)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(70, 15)
        Me.Label97.TabIndex = 21
        Me.Label97.Text = "(-40-120)℃"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(270, 115)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(19, 15)
        Me.Label98.TabIndex = 25
        Me.Label98.Text = "℃"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(270, 86)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(19, 15)
        Me.Label99.TabIndex = 22
        Me.Label99.Text = "℃"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label101.Location = New System.Drawing.Point(301, 115)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(70, 15)
        Me.Label101.TabIndex = 24
        Me.Label101.Text = "(-40-120)℃"
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown34.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown34.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown34.TabIndex = 23
        Me.NumericUpDown34.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox11
        '
        Me.GroupBox11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox11.Controls.Add(Me.Panel12)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(846, 174)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(409, 308)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "放电过流保护"
        '
        'Panel12
        '
        Me.Panel12.AutoScroll = True
        Me.Panel12.Controls.Add(Me.Label164)
        Me.Panel12.Controls.Add(Me.Label166)
        Me.Panel12.Controls.Add(Me.Label167)
        Me.Panel12.Controls.Add(Me.NumericUpDown52)
        Me.Panel12.Controls.Add(Me.Label168)
        Me.Panel12.Controls.Add(Me.Label169)
        Me.Panel12.Controls.Add(Me.NumericUpDown53)
        Me.Panel12.Controls.Add(Me.Label170)
        Me.Panel12.Controls.Add(Me.Label171)
        Me.Panel12.Controls.Add(Me.Label158)
        Me.Panel12.Controls.Add(Me.Label157)
        Me.Panel12.Controls.Add(Me.Label73)
        Me.Panel12.Controls.Add(Me.Label74)
        Me.Panel12.Controls.Add(Me.NumericUpDown25)
        Me.Panel12.Controls.Add(Me.Label75)
        Me.Panel12.Controls.Add(Me.Label76)
        Me.Panel12.Controls.Add(Me.NumericUpDown26)
        Me.Panel12.Controls.Add(Me.Label77)
        Me.Panel12.Controls.Add(Me.Label78)
        Me.Panel12.Controls.Add(Me.NumericUpDown27)
        Me.Panel12.Controls.Add(Me.Label79)
        Me.Panel12.Controls.Add(Me.Label80)
        Me.Panel12.Controls.Add(Me.NumericUpDown28)
        Me.Panel12.Controls.Add(Me.Label81)
        Me.Panel12.Controls.Add(Me.Label82)
        Me.Panel12.Controls.Add(Me.Label83)
        Me.Panel12.Controls.Add(Me.NumericUpDown29)
        Me.Panel12.Controls.Add(Me.Label84)
        Me.Panel12.Controls.Add(Me.Label85)
        Me.Panel12.Controls.Add(Me.Label86)
        Me.Panel12.Controls.Add(Me.Label87)
        Me.Panel12.Controls.Add(Me.GroupBox12)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(3, 22)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(403, 283)
        Me.Panel12.TabIndex = 0
        '
        'Label164
        '
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label164.Location = New System.Drawing.Point(329, 198)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(65, 15)
        Me.Label164.TabIndex = 57
        Me.Label164.Text = "100.0A"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(221, 225)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(14, 15)
        Me.Label166.TabIndex = 56
        Me.Label166.Text = "s"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label167.Location = New System.Drawing.Point(245, 226)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(57, 15)
        Me.Label167.TabIndex = 55
        Me.Label167.Text = "(0-60.0)s"
        '
        'NumericUpDown52
        '
        Me.NumericUpDown52.DecimalPlaces = 1
        Me.NumericUpDown52.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown52.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown52.Location = New System.Drawing.Point(146, 223)
        Me.NumericUpDown52.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown52.Name = "NumericUpDown52"
        Me.NumericUpDown52.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown52.TabIndex = 54
        Me.NumericUpDown52.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(221, 198)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(18, 15)
        Me.Label168.TabIndex = 53
        Me.Label168.Text = "%"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label169.Location = New System.Drawing.Point(245, 199)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(85, 15)
        Me.Label169.TabIndex = 52
        Me.Label169.Text = "(0.1-1000.0)%"
        '
        'NumericUpDown53
        '
        Me.NumericUpDown53.DecimalPlaces = 1
        Me.NumericUpDown53.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown53.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown53.Location = New System.Drawing.Point(146, 196)
        Me.NumericUpDown53.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown53.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown53.Name = "NumericUpDown53"
        Me.NumericUpDown53.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown53.TabIndex = 51
        Me.NumericUpDown53.Value = New Decimal(New Integer() {800, 0, 0, 0})
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(25, 225)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(103, 16)
        Me.Label170.TabIndex = 49
        Me.Label170.Text = "保护延时3"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(26, 198)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(76, 16)
        Me.Label171.TabIndex = 50
        Me.Label171.Text = "保护阈值3 "
        '
        'Label158
        '
        Me.Label158.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label158.Location = New System.Drawing.Point(329, 144)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(65, 15)
        Me.Label158.TabIndex = 48
        Me.Label158.Text = "100.0A"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label157.Location = New System.Drawing.Point(329, 87)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(65, 15)
        Me.Label157.TabIndex = 24
        Me.Label157.Text = "100.0A"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(221, 252)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(14, 15)
        Me.Label73.TabIndex = 47
        Me.Label73.Text = "A"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(245, 253)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(57, 15)
        Me.Label74.TabIndex = 46
        Me.Label74.Text = "(0-50.0)A"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.NumericUpDown25.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown25.Location = New System.Drawing.Point(146, 250)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown25.TabIndex = 45
        Me.NumericUpDown25.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(221, 171)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(14, 15)
        Me.Label75.TabIndex = 44
        Me.Label75.Text = "s"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label76.Location = New System.Drawing.Point(245, 172)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(57, 15)
        Me.Label76.TabIndex = 43
        Me.Label76.Text = "(0-60.0)s"
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown26.Location = New System.Drawing.Point(146, 169)
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown26.TabIndex = 42
        Me.NumericUpDown26.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(221, 144)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(18, 15)
        Me.Label77.TabIndex = 41
        Me.Label77.Text = "%"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label78.Location = New System.Drawing.Point(245, 145)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(85, 15)
        Me.Label78.TabIndex = 40
        Me.Label78.Text = "(0.1-1000.0)%"
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.DecimalPlaces = 1
        Me.NumericUpDown27.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown27.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown27.Location = New System.Drawing.Point(146, 142)
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown27.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown27.TabIndex = 39
        Me.NumericUpDown27.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(221, 115)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 15)
        Me.Label79.TabIndex = 38
        Me.Label79.Text = "s"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label80.Location = New System.Drawing.Point(245, 116)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(57, 15)
        Me.Label80.TabIndex = 37
        Me.Label80.Text = "(0-60.0)s"
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.DecimalPlaces = 1
        Me.NumericUpDown28.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown28.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown28.Location = New System.Drawing.Point(146, 113)
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown28.TabIndex = 36
        Me.NumericUpDown28.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(221, 86)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(18, 15)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "%"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label82.Location = New System.Drawing.Point(245, 87)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(85, 15)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "(0.1-1000.0)%"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(24, 252)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(96, 16)
        Me.Label83.TabIndex = 35
        Me.Label83.Text = "过流返回电流 "
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.DecimalPlaces = 1
        Me.NumericUpDown29.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown29.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown29.Location = New System.Drawing.Point(146, 84)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown29.TabIndex = 23
        Me.NumericUpDown29.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(25, 171)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(115, 16)
        Me.Label84.TabIndex = 35
        Me.Label84.Text = "保护延时2"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(26, 144)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(76, 16)
        Me.Label85.TabIndex = 35
        Me.Label85.Text = "保护阈值2 "
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(26, 115)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(76, 16)
        Me.Label86.TabIndex = 35
        Me.Label86.Text = "保护延时1 "
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(25, 86)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(76, 16)
        Me.Label87.TabIndex = 16
        Me.Label87.Text = "保护阈值1 "
        '
        'GroupBox12
        '
        Me.GroupBox12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox12.Controls.Add(Me.Panel13)
        Me.GroupBox12.Controls.Add(Me.CheckBox6)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label156)
        Me.Panel13.Controls.Add(Me.Label88)
        Me.Panel13.Controls.Add(Me.Label89)
        Me.Panel13.Controls.Add(Me.Label90)
        Me.Panel13.Controls.Add(Me.NumericUpDown30)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(3, 22)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(376, 42)
        Me.Panel13.TabIndex = 0
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label156.Location = New System.Drawing.Point(308, 16)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(65, 15)
        Me.Label156.TabIndex = 23
        Me.Label156.Text = "100.0A"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(200, 15)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(18, 15)
        Me.Label88.TabIndex = 22
        Me.Label88.Text = "%"
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(5, 15)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(114, 16)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "告警阈值"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label90.Location = New System.Drawing.Point(224, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(85, 15)
        Me.Label90.TabIndex = 21
        Me.Label90.Text = "(0.1-1000.0)%"
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.DecimalPlaces = 1
        Me.NumericUpDown30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown30.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown30.Location = New System.Drawing.Point(125, 13)
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown30.TabIndex = 20
        Me.NumericUpDown30.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "放电过流告警使能"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(846, 485)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(409, 194)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "充电过流保护"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label161)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.Label38)
        Me.Panel10.Controls.Add(Me.Label39)
        Me.Panel10.Controls.Add(Me.NumericUpDown13)
        Me.Panel10.Controls.Add(Me.GroupBox10)
        Me.Panel10.Controls.Add(Me.Label67)
        Me.Panel10.Controls.Add(Me.NumericUpDown23)
        Me.Panel10.Controls.Add(Me.Label68)
        Me.Panel10.Controls.Add(Me.Label69)
        Me.Panel10.Controls.Add(Me.Label70)
        Me.Panel10.Controls.Add(Me.Label71)
        Me.Panel10.Controls.Add(Me.NumericUpDown24)
        Me.Panel10.Controls.Add(Me.Label72)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(403, 169)
        Me.Panel10.TabIndex = 0
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label161.Location = New System.Drawing.Point(329, 87)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(65, 15)
        Me.Label161.TabIndex = 26
        Me.Label161.Text = "100.0A"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(26, 144)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, 16)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "过流返回电流 "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(24, 115)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 16)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "过流保护延时 "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(26, 86)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 16)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "过流保护 "
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Location = New System.Drawing.Point(146, 84)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown13.TabIndex = 20
        Me.NumericUpDown13.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'GroupBox10
        '
        Me.GroupBox10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox10.Controls.Add(Me.Panel11)
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label159)
        Me.Panel11.Controls.Add(Me.Label40)
        Me.Panel11.Controls.Add(Me.Label59)
        Me.Panel11.Controls.Add(Me.NumericUpDown17)
        Me.Panel11.Controls.Add(Me.Label60)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(3, 22)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(376, 42)
        Me.Panel11.TabIndex = 0
        '
        'Label159
        '
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label159.Location = New System.Drawing.Point(308, 16)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(65, 15)
        Me.Label159.TabIndex = 25
        Me.Label159.Text = "100.0A"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(200, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 15)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "%"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label59.Location = New System.Drawing.Point(224, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(78, 15)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "(0.1-300.0)%"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Location = New System.Drawing.Point(125, 14)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown17.TabIndex = 17
        Me.NumericUpDown17.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(5, 15)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(68, 16)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "过流告警 "
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "充电过流告警使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label67.Location = New System.Drawing.Point(245, 86)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(78, 15)
        Me.Label67.TabIndex = 21
        Me.Label67.Text = "(0.1-300.0)%"
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.NumericUpDown23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown23.Location = New System.Drawing.Point(146, 142)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown23.TabIndex = 26
        Me.NumericUpDown23.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(221, 115)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(14, 15)
        Me.Label68.TabIndex = 25
        Me.Label68.Text = "s"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(221, 86)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(18, 15)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "%"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label70.Location = New System.Drawing.Point(245, 144)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(57, 15)
        Me.Label70.TabIndex = 27
        Me.Label70.Text = "(0-50.0)A"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label71.Location = New System.Drawing.Point(245, 115)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 15)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "(0-60.0)s"
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Location = New System.Drawing.Point(146, 113)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown24.TabIndex = 23
        Me.NumericUpDown24.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(221, 144)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(14, 15)
        Me.Label72.TabIndex = 28
        Me.Label72.Text = "A"
        '
        'GroupBox7
        '
        Me.GroupBox7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(431, 431)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(409, 194)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "总体过放保护"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label44)
        Me.Panel8.Controls.Add(Me.Label49)
        Me.Panel8.Controls.Add(Me.NumericUpDown19)
        Me.Panel8.Controls.Add(Me.Label55)
        Me.Panel8.Controls.Add(Me.Label56)
        Me.Panel8.Controls.Add(Me.NumericUpDown20)
        Me.Panel8.Controls.Add(Me.Label57)
        Me.Panel8.Controls.Add(Me.Label58)
        Me.Panel8.Controls.Add(Me.NumericUpDown21)
        Me.Panel8.Controls.Add(Me.Label61)
        Me.Panel8.Controls.Add(Me.Label62)
        Me.Panel8.Controls.Add(Me.Label63)
        Me.Panel8.Controls.Add(Me.GroupBox8)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 22)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(403, 169)
        Me.Panel8.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(270, 144)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(14, 15)
        Me.Label44.TabIndex = 41
        Me.Label44.Text = "s"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label49.Location = New System.Drawing.Point(301, 144)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 15)
        Me.Label49.TabIndex = 40
        Me.Label49.Text = "(0-60.0)s"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.NumericUpDown19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown19.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown19.Location = New System.Drawing.Point(195, 142)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown19.TabIndex = 39
        Me.NumericUpDown19.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(270, 115)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(14, 15)
        Me.Label55.TabIndex = 38
        Me.Label55.Text = "V"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label56.Location = New System.Drawing.Point(301, 115)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 15)
        Me.Label56.TabIndex = 37
        Me.Label56.Text = "(16.0-40.0)V"
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.DecimalPlaces = 1
        Me.NumericUpDown20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown20.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
    End Sub

End Class
