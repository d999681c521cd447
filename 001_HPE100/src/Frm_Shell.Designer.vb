<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Shell
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCom = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuWrite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCompare = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuUpgrade = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuChinese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEnglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.LabelPort = New System.Windows.Forms.ToolStripLabel()
        Me.ComboPort = New System.Windows.Forms.ToolStripComboBox()
        Me.LabelBaud = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBaud = New System.Windows.Forms.ToolStripComboBox()
        Me.LabelStop = New System.Windows.Forms.ToolStripLabel()
        Me.ComboStop = New System.Windows.Forms.ToolStripComboBox()
        Me.LabelParity = New System.Windows.Forms.ToolStripLabel()
        Me.ComboParity = New System.Windows.Forms.ToolStripComboBox()
        Me.ButtonConnect = New System.Windows.Forms.ToolStripButton()
        Me.ButtonDisconnect = New System.Windows.Forms.ToolStripButton()
        Me.Sep5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonRead = New System.Windows.Forms.ToolStripButton()
        Me.ButtonWrite = New System.Windows.Forms.ToolStripButton()
        Me.ButtonCompare = New System.Windows.Forms.ToolStripButton()
        Me.ButtonCancel = New System.Windows.Forms.ToolStripButton()
        Me.PanelTree = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.LabelTop = New System.Windows.Forms.Label()
        Me.PanelState = New System.Windows.Forms.Panel()
        Me.LabelState = New System.Windows.Forms.Label()
        Me.LabelModule = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelTree.SuspendLayout()
        Me.PanelState.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuCom, Me.MenuLanguage})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.MdiWindowListItem = Nothing
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuOpen, Me.MenuSave, Me.MenuExport, Me.Sep1, Me.MenuDefault, Me.Sep2, Me.MenuExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuOpen.Name = "MenuOpen"
        Me.MenuSave.Name = "MenuSave"
        Me.MenuExport.Name = "MenuExport"
        Me.Sep1.Name = "Sep1"
        Me.MenuDefault.Name = "MenuDefault"
        Me.Sep2.Name = "Sep2"
        Me.MenuExit.Name = "MenuExit"
        '
        'MenuCom
        '
        Me.MenuCom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConnect, Me.MenuDisconnect, Me.Sep3, Me.MenuRead, Me.MenuWrite, Me.MenuCompare, Me.MenuCancel, Me.Sep4, Me.MenuUpgrade})
        Me.MenuCom.Name = "MenuCom"
        Me.MenuConnect.Name = "MenuConnect"
        Me.MenuDisconnect.Name = "MenuDisconnect"
        Me.Sep3.Name = "Sep3"
        Me.MenuRead.Name = "MenuRead"
        Me.MenuWrite.Name = "MenuWrite"
        Me.MenuCompare.Name = "MenuCompare"
        Me.MenuCancel.Name = "MenuCancel"
        Me.Sep4.Name = "Sep4"
        Me.MenuUpgrade.Name = "MenuUpgrade"
        '
        'MenuLanguage
        '
        Me.MenuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuChinese, Me.MenuEnglish})
        Me.MenuLanguage.Name = "MenuLanguage"
        Me.MenuChinese.Name = "MenuChinese"
        Me.MenuEnglish.Name = "MenuEnglish"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelPort, Me.ComboPort, Me.LabelBaud, Me.ComboBaud, Me.LabelStop, Me.ComboStop, Me.LabelParity, Me.ComboParity, Me.ButtonConnect, Me.ButtonDisconnect, Me.Sep5, Me.ButtonRead, Me.ButtonWrite, Me.ButtonCompare, Me.ButtonCancel})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.LabelPort.Name = "LabelPort"
        Me.ComboPort.Name = "ComboPort"
        Me.ComboPort.Size = New System.Drawing.Size(110, 25)
        Me.LabelBaud.Name = "LabelBaud"
        Me.ComboBaud.Name = "ComboBaud"
        Me.ComboBaud.Size = New System.Drawing.Size(90, 25)
        Me.ComboBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LabelStop.Name = "LabelStop"
        Me.ComboStop.Name = "ComboStop"
        Me.ComboStop.Size = New System.Drawing.Size(90, 25)
        Me.ComboStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LabelParity.Name = "LabelParity"
        Me.ComboParity.Name = "ComboParity"
        Me.ComboParity.Size = New System.Drawing.Size(90, 25)
        Me.ComboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonDisconnect.Name = "ButtonDisconnect"
        Me.Sep5.Name = "Sep5"
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonCompare.Name = "ButtonCompare"
        Me.ButtonCancel.Name = "ButtonCancel"
        '
        'PanelTree
        '
        Me.PanelTree.Controls.Add(Me.TreeView1)
        Me.PanelTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelTree.Name = "PanelTree"
        Me.PanelTree.Size = New System.Drawing.Size(220, 500)
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        '
        'LabelTop
        '
        Me.LabelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTop.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTop.Name = "LabelTop"
        Me.LabelTop.Size = New System.Drawing.Size(800, 28)
        Me.LabelTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelTop.UseMnemonic = False
        '
        'PanelState
        '
        Me.PanelState.Controls.Add(Me.ProgressBar1)
        Me.PanelState.Controls.Add(Me.LabelModule)
        Me.PanelState.Controls.Add(Me.LabelState)
        Me.PanelState.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelState.Name = "PanelState"
        Me.PanelState.Size = New System.Drawing.Size(1000, 26)
        '
        'LabelState
        '
        Me.LabelState.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelState.Name = "LabelState"
        Me.LabelState.Size = New System.Drawing.Size(260, 26)
        Me.LabelState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelModule
        '
        Me.LabelModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelModule.Name = "LabelModule"
        Me.LabelModule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 26)
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Frm_Shell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 760)
        Me.Controls.Add(Me.LabelTop)
        Me.Controls.Add(Me.PanelTree)
        Me.Controls.Add(Me.PanelState)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_Shell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelTree.ResumeLayout(False)
        Me.PanelState.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuWrite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCompare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuUpgrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuChinese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents LabelPort As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboPort As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LabelBaud As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboBaud As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LabelStop As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboStop As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LabelParity As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboParity As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ButtonConnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonDisconnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sep5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonRead As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonWrite As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonCompare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelTree As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents LabelTop As System.Windows.Forms.Label
    Friend WithEvents PanelState As System.Windows.Forms.Panel
    Friend WithEvents LabelState As System.Windows.Forms.Label
    Friend WithEvents LabelModule As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
