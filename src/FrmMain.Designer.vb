<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComPortToolStripComboBox = New System.Windows.Forms.ToolStripComboBox
        Me.ModAddrToolStripComboBox = New System.Windows.Forms.ToolStripComboBox
        Me.ModelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HLS300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HLS300S0102ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HLS300AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChineseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StateToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.StateToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.PanelTree = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.PanelPage = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelTree.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ComToolStripMenuItem, Me.ModelToolStripMenuItem, Me.LanguageToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        '
        'ComToolStripMenuItem
        '
        Me.ComToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadConfigToolStripMenuItem, Me.WriteConfigToolStripMenuItem, Me.ComPortToolStripComboBox, Me.ModAddrToolStripComboBox})
        Me.ComToolStripMenuItem.Name = "ComToolStripMenuItem"
        Me.ReadConfigToolStripMenuItem.Name = "ReadConfigToolStripMenuItem"
        Me.WriteConfigToolStripMenuItem.Name = "WriteConfigToolStripMenuItem"
        Me.ComPortToolStripComboBox.Name = "ComPortToolStripComboBox"
        Me.ModAddrToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModAddrToolStripComboBox.Name = "ModAddrToolStripComboBox"
        '
        'ModelToolStripMenuItem
        '
        Me.ModelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HLS300ToolStripMenuItem, Me.HLS300S0102ToolStripMenuItem, Me.HLS300AToolStripMenuItem})
        Me.ModelToolStripMenuItem.Name = "ModelToolStripMenuItem"
        Me.HLS300ToolStripMenuItem.Name = "HLS300ToolStripMenuItem"
        Me.HLS300ToolStripMenuItem.Text = "HLS300"
        Me.HLS300S0102ToolStripMenuItem.Name = "HLS300S0102ToolStripMenuItem"
        Me.HLS300S0102ToolStripMenuItem.Text = "HLS300-S01/S02"
        Me.HLS300AToolStripMenuItem.Name = "HLS300AToolStripMenuItem"
        Me.HLS300AToolStripMenuItem.Text = "HLS300A"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChineseToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.ChineseToolStripMenuItem.Name = "ChineseToolStripMenuItem"
        Me.ChineseToolStripMenuItem.Text = "简体中文"
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StateToolStripStatusLabel, Me.StateToolStripProgressBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 798)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1200, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StateToolStripStatusLabel.Name = "StateToolStripStatusLabel"
        Me.StateToolStripStatusLabel.Size = New System.Drawing.Size(100, 17)
        Me.StateToolStripProgressBar.Name = "StateToolStripProgressBar"
        Me.StateToolStripProgressBar.Size = New System.Drawing.Size(300, 16)
        Me.StateToolStripProgressBar.Visible = False
        '
        'PanelTree
        '
        Me.PanelTree.Controls.Add(Me.TreeView1)
        Me.PanelTree.Controls.Add(Me.Label2)
        Me.PanelTree.Controls.Add(Me.BtnCancel)
        Me.PanelTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelTree.Location = New System.Drawing.Point(0, 24)
        Me.PanelTree.Name = "PanelTree"
        Me.PanelTree.Size = New System.Drawing.Size(180, 774)
        Me.PanelTree.TabIndex = 2
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "HLS300"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(180, 28)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Visible = False
        '
        'PanelPage
        '
        Me.PanelPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPage.Name = "PanelPage"
        Me.PanelPage.TabIndex = 3
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'OpenFileDialog1, SaveFileDialog1
        '
        Me.OpenFileDialog1.Filter = "*.hgm|*.hgm"
        Me.SaveFileDialog1.Filter = "*.hgm|*.hgm"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 820)
        Me.Controls.Add(Me.PanelPage)
        Me.Controls.Add(Me.PanelTree)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.Text = "HLS300"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelTree.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComPortToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ModAddrToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ModelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HLS300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HLS300S0102ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HLS300AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StateToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StateToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents PanelTree As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents PanelPage As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
