<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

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
        Me.LabelName = New System.Windows.Forms.Label()
        Me.NumValue = New System.Windows.Forms.NumericUpDown()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.TrackValue = New System.Windows.Forms.TrackBar()
        Me.LabelRange = New System.Windows.Forms.Label()
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(3, 6)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(40, 15)
        Me.LabelName.TabIndex = 0
        '
        'NumValue
        '
        Me.NumValue.Location = New System.Drawing.Point(200, 3)
        Me.NumValue.Name = "NumValue"
        Me.NumValue.Size = New System.Drawing.Size(90, 21)
        Me.NumValue.TabIndex = 1
        '
        'LabelUnit
        '
        Me.LabelUnit.AutoSize = True
        Me.LabelUnit.Location = New System.Drawing.Point(293, 6)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(0, 15)
        Me.LabelUnit.TabIndex = 2
        '
        'TrackValue
        '
        Me.TrackValue.AutoSize = False
        Me.TrackValue.Location = New System.Drawing.Point(335, 2)
        Me.TrackValue.Name = "TrackValue"
        Me.TrackValue.Size = New System.Drawing.Size(250, 25)
        Me.TrackValue.TabIndex = 3
        Me.TrackValue.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LabelRange
        '
        Me.LabelRange.AutoSize = True
        Me.LabelRange.Location = New System.Drawing.Point(590, 6)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Size = New System.Drawing.Size(0, 15)
        Me.LabelRange.TabIndex = 4
        '
        'EditConfig_
        '
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.NumValue)
        Me.Controls.Add(Me.LabelUnit)
        Me.Controls.Add(Me.TrackValue)
        Me.Controls.Add(Me.LabelRange)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(775, 29)
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents NumValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelUnit As System.Windows.Forms.Label
    Friend WithEvents TrackValue As System.Windows.Forms.TrackBar
    Friend WithEvents LabelRange As System.Windows.Forms.Label

End Class
