<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.LblRange = New System.Windows.Forms.Label
        Me.LblView = New System.Windows.Forms.Label
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(0, 7)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(165, 20)
        Me.LblName.TabIndex = 0
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(165, 2)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(195, 25)
        Me.TrackBar1.TabIndex = 1
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(365, 4)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 21)
        Me.NumericUpDown1.TabIndex = 2
        '
        'LblRange
        '
        Me.LblRange.AutoSize = True
        Me.LblRange.Location = New System.Drawing.Point(495, 8)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.TabIndex = 3
        '
        'LblView
        '
        Me.LblView.AutoSize = True
        Me.LblView.Location = New System.Drawing.Point(600, 8)
        Me.LblView.Name = "LblView"
        Me.LblView.TabIndex = 4
        '
        'EditConfig_
        '
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.LblView)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(716, 29)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblView As System.Windows.Forms.Label

End Class
