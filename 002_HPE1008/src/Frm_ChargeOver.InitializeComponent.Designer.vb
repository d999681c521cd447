Partial Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.NumericUpDown56 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.NumericUpDown57 = New System.Windows.Forms.NumericUpDown
        Me.Label177 = New System.Windows.Forms.Label
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.NumericUpDown58 = New System.Windows.Forms.NumericUpDown
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.NumericUpDown59 = New System.Windows.Forms.NumericUpDown
        Me.Label183 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.NumericUpDown55 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.NumericUpDown54 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown
        Me.Label149 = New System.Windows.Forms.Label
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.NumericUpDown46 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.NumericUpDown47 = New System.Windows.Forms.NumericUpDown
        Me.Label140 = New System.Windows.Forms.Label
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.NumericUpDown43 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.NumericUpDown44 = New System.Windows.Forms.NumericUpDown
        Me.Label131 = New System.Windows.Forms.Label
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.NumericUpDown41 = New System.Windows.Forms.NumericUpDown
        Me.Label122 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.NumericUpDown42 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown
        Me.Label113 = New System.Windows.Forms.Label
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown
        Me.Label104 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown
        Me.Label96 = New System.Windows.Forms.Label
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.NumericUpDown52 = New System.Windows.Forms.NumericUpDown
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.NumericUpDown53 = New System.Windows.Forms.NumericUpDown
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.Label72 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox29)
        Me.Panel1.Controls.Add(Me.GroupBox28)
        Me.Panel1.Controls.Add(Me.GroupBox27)
        Me.Panel1.Controls.Add(Me.GroupBox25)
        Me.Panel1.Controls.Add(Me.GroupBox23)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(15, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1285, 1063)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox29
        '
        Me.GroupBox29.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox29.Controls.Add(Me.Panel30)
        Me.GroupBox29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox29.Location = New System.Drawing.Point(19, 457)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(409, 194)
        Me.GroupBox29.TabIndex = 7
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "单体压差大保护"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label172)
        Me.Panel30.Controls.Add(Me.Label173)
        Me.Panel30.Controls.Add(Me.Label174)
        Me.Panel30.Controls.Add(Me.NumericUpDown56)
        Me.Panel30.Controls.Add(Me.GroupBox30)
        Me.Panel30.Controls.Add(Me.Label178)
        Me.Panel30.Controls.Add(Me.NumericUpDown58)
        Me.Panel30.Controls.Add(Me.Label179)
        Me.Panel30.Controls.Add(Me.Label180)
        Me.Panel30.Controls.Add(Me.Label181)
        Me.Panel30.Controls.Add(Me.Label182)
        Me.Panel30.Controls.Add(Me.NumericUpDown59)
        Me.Panel30.Controls.Add(Me.Label183)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(3, 22)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(403, 169)
        Me.Panel30.TabIndex = 0
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Location = New System.Drawing.Point(26, 144)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(110, 16)
        Me.Label172.TabIndex = 14
        Me.Label172.Text = "压差大保护延时 "
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(26, 115)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(110, 16)
        Me.Label173.TabIndex = 13
        Me.Label173.Text = "压差大保护恢复 "
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(26, 86)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(110, 16)
        Me.Label174.TabIndex = 12
        Me.Label174.Text = "压差大保护阈值 "
        '
        'NumericUpDown56
        '
        Me.NumericUpDown56.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown56.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown56.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown56.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown56.Name = "NumericUpDown56"
        Me.NumericUpDown56.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown56.TabIndex = 20
        Me.NumericUpDown56.Value = New Decimal(New Integer() {800, 0, 0, 0})
        '
        'GroupBox30
        '
        Me.GroupBox30.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox30.Controls.Add(Me.Panel31)
        Me.GroupBox30.Controls.Add(Me.CheckBox14)
        Me.GroupBox30.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox30.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label175)
        Me.Panel31.Controls.Add(Me.Label176)
        Me.Panel31.Controls.Add(Me.NumericUpDown57)
        Me.Panel31.Controls.Add(Me.Label177)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel31.Location = New System.Drawing.Point(3, 22)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(376, 42)
        Me.Panel31.TabIndex = 0
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(249, 15)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(25, 15)
        Me.Label175.TabIndex = 19
        Me.Label175.Text = "mV"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label176.Location = New System.Drawing.Point(280, 15)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(79, 15)
        Me.Label176.TabIndex = 18
        Me.Label176.Text = "(50-1000)mV"
        '
        'NumericUpDown57
        '
        Me.NumericUpDown57.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown57.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown57.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown57.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown57.Name = "NumericUpDown57"
        Me.NumericUpDown57.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown57.TabIndex = 17
        Me.NumericUpDown57.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(5, 15)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(110, 16)
        Me.Label177.TabIndex = 2
        Me.Label177.Text = "压差大告警阈值 "
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(162, 20)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Text = "单体压差大告警使能"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label178.Location = New System.Drawing.Point(301, 86)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(79, 15)
        Me.Label178.TabIndex = 21
        Me.Label178.Text = "(50-1000)mV"
        '
        'NumericUpDown58
        '
        Me.NumericUpDown58.DecimalPlaces = 1
        Me.NumericUpDown58.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown58.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown58.Location = New System.Drawing.Point(195, 142)
        Me.NumericUpDown58.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown58.Name = "NumericUpDown58"
        Me.NumericUpDown58.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown58.TabIndex = 26
        Me.NumericUpDown58.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Location = New System.Drawing.Point(270, 115)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(25, 15)
        Me.Label179.TabIndex = 25
        Me.Label179.Text = "mV"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(270, 86)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(25, 15)
        Me.Label180.TabIndex = 22
        Me.Label180.Text = "mV"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label181.Location = New System.Drawing.Point(301, 144)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(57, 15)
        Me.Label181.TabIndex = 27
        Me.Label181.Text = "(0-60.0)s"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label182.Location = New System.Drawing.Point(301, 115)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(79, 15)
        Me.Label182.TabIndex = 24
        Me.Label182.Text = "(50-1000)mV"
        '
        'NumericUpDown59
        '
        Me.NumericUpDown59.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown59.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown59.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown59.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown59.Name = "NumericUpDown59"
        Me.NumericUpDown59.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown59.TabIndex = 23
        Me.NumericUpDown59.Value = New Decimal(New Integer() {750, 0, 0, 0})
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Location = New System.Drawing.Point(270, 144)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(14, 15)
        Me.Label183.TabIndex = 28
        Me.Label183.Text = "s"
        '
        'GroupBox28
        '
        Me.GroupBox28.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox28.Controls.Add(Me.Panel29)
        Me.GroupBox28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox28.Location = New System.Drawing.Point(849, 962)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(409, 80)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "低电量告警"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label155)
        Me.Panel29.Controls.Add(Me.Label163)
        Me.Panel29.Controls.Add(Me.Label165)
        Me.Panel29.Controls.Add(Me.NumericUpDown55)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(3, 22)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(403, 55)
        Me.Panel29.TabIndex = 0
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(26, 20)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(82, 16)
        Me.Label155.TabIndex = 13
        Me.Label155.Text = "低电量告警 "
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(270, 20)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(18, 15)
        Me.Label163.TabIndex = 25
        Me.Label163.Text = "%"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label165.Location = New System.Drawing.Point(301, 20)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(58, 15)
        Me.Label165.TabIndex = 24
        Me.Label165.Text = "(0-100)%"
        '
        'NumericUpDown55
        '
        Me.NumericUpDown55.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown55.Location = New System.Drawing.Point(195, 18)
        Me.NumericUpDown55.Name = "NumericUpDown55"
        Me.NumericUpDown55.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown55.TabIndex = 23
        Me.NumericUpDown55.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox27
        '
        Me.GroupBox27.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox27.Controls.Add(Me.Panel28)
        Me.GroupBox27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox27.Location = New System.Drawing.Point(846, 850)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(409, 108)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "短路保护"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.ComboBox20)
        Me.Panel28.Controls.Add(Me.Label184)
        Me.Panel28.Controls.Add(Me.Label154)
        Me.Panel28.Controls.Add(Me.Label160)
        Me.Panel28.Controls.Add(Me.Label162)
        Me.Panel28.Controls.Add(Me.NumericUpDown54)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(3, 22)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(403, 83)
        Me.Panel28.TabIndex = 0
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(195, 13)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(157, 24)
        Me.ComboBox20.TabIndex = 53
        '
        'Label184
        '
        Me.Label184.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(27, 16)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(150, 16)
        Me.Label184.TabIndex = 26
        Me.Label184.Text = "短路保护电流"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(26, 49)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(96, 16)
        Me.Label154.TabIndex = 13
        Me.Label154.Text = "短路保护延时 "
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(270, 49)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(21, 15)
        Me.Label160.TabIndex = 25
        Me.Label160.Text = "us"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label162.Location = New System.Drawing.Point(301, 49)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(82, 15)
        Me.Label162.TabIndex = 24
        Me.Label162.Text = "(100-1000)us"
        '
        'NumericUpDown54
        '
        Me.NumericUpDown54.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown54.Location = New System.Drawing.Point(195, 47)
        Me.NumericUpDown54.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown54.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown54.Name = "NumericUpDown54"
        Me.NumericUpDown54.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown54.TabIndex = 23
        Me.NumericUpDown54.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox25
        '
        Me.GroupBox25.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox25.Controls.Add(Me.Panel26)
        Me.GroupBox25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox25.Location = New System.Drawing.Point(846, 3)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(409, 165)
        Me.GroupBox25.TabIndex = 5
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "放电低温保护"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label145)
        Me.Panel26.Controls.Add(Me.Label146)
        Me.Panel26.Controls.Add(Me.NumericUpDown49)
        Me.Panel26.Controls.Add(Me.GroupBox26)
        Me.Panel26.Controls.Add(Me.Label150)
        Me.Panel26.Controls.Add(Me.Label151)
        Me.Panel26.Controls.Add(Me.Label152)
        Me.Panel26.Controls.Add(Me.Label153)
        Me.Panel26.Controls.Add(Me.NumericUpDown51)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(3, 22)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(403, 140)
        Me.Panel26.TabIndex = 0
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(26, 115)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(96, 16)
        Me.Label145.TabIndex = 13
        Me.Label145.Text = "低温保护恢复 "
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(26, 86)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(68, 16)
        Me.Label146.TabIndex = 12
        Me.Label146.Text = "低温保护 "
        '
        'NumericUpDown49
        '
        Me.NumericUpDown49.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown49.Location = New System.Drawing.Point(195, 84)
        Me.NumericUpDown49.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown49.Minimum = New Decimal(New Integer() {40, 0, 0, System.Int32.MinValue})
        Me.NumericUpDown49.Name = "NumericUpDown49"
        Me.NumericUpDown49.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown49.TabIndex = 20
        Me.NumericUpDown49.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'GroupBox26
        '
        Me.GroupBox26.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox26.Controls.Add(Me.Panel27)
        Me.GroupBox26.Controls.Add(Me.CheckBox13)
        Me.GroupBox26.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox26.Location = New System.Drawing.Point(18, 9)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(382, 67)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label147)
        Me.Panel27.Controls.Add(Me.Label148)
        Me.Panel27.Controls.Add(Me.NumericUpDown50)
        Me.Panel27.Controls.Add(Me.Label149)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(3, 22)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(376, 42)
        Me.Panel27.TabIndex = 0
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(249, 15)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(19, 15)
        Me.Label147.TabIndex = 19
        Me.Label147.Text = "℃"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label148.Location = New System.Drawing.Point(280, 15)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(70, 15)
        Me.Label148.TabIndex = 18
        Me.Label148.Text = "(-40-120)℃"
        '
        'NumericUpDown50
        '
        Me.NumericUpDown50.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown50.Location = New System.Drawing.Point(174, 13)
        Me.NumericUpDown50.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown50.Minimum = New Decimal(New Integer() {40, 0, 0, System.Int32.MinValue})
        Me.NumericUpDown50.Name = "NumericUpDown50"
        Me.NumericUpDown50.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown50.TabIndex = 17
        Me.NumericUpDown50.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(5, 15)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(68, 16)
        Me.Label149.TabIndex = 2
        Me.Label149.Text = "低温告警 "
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Text = "放电低温告警使能"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label150.Location = New System.Drawing.Point(301, 86)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(70, 15)
        Me.Label150.TabIndex = 21
        Me.Label150.Text = "(-40-120)℃"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(270, 115)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(19, 15)
        Me.Label151.TabIndex = 25
        Me.Label151.Text = "℃"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(270, 86)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(19, 15)
        Me.Label152.TabIndex = 22
        Me.Label152.Text = "℃"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label153.Location = New System.Drawing.Point(301, 115)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(70, 15)
        Me.Label153.TabIndex = 24
        Me.Label153.Text = "(-40-120)℃"
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.NumericUpDown51.Location = New System.Drawing.Point(195, 113)
        Me.NumericUpDown51.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown51.Minimum = New Decimal(New Integer() {40, 0, 0, System.Int32.MinValue})
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Size = New System.Drawing.Size(69, 21)
        Me.NumericUpDown51.TabIndex = 23
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
