<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LoadA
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.EditConfig_8 = New HLS300.EditConfig_
        Me.EditConfig_14 = New HLS300.EditConfig_
        Me.EditConfig_13 = New HLS300.EditConfig_
        Me.EditConfig_12 = New HLS300.EditConfig_
        Me.EditConfig_11 = New HLS300.EditConfig_
        Me.EditConfig_10 = New HLS300.EditConfig_
        Me.EditConfig_9 = New HLS300.EditConfig_
        Me.EditConfig_7 = New HLS300.EditConfig_
        Me.EditConfig_6 = New HLS300.EditConfig_
        Me.EditConfig_5 = New HLS300.EditConfig_
        Me.EditConfig_4 = New HLS300.EditConfig_
        Me.EditConfig_1 = New HLS300.EditConfig_
        Me.EditConfig_2 = New HLS300.EditConfig_
        Me.EditConfig_3 = New HLS300.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(151, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(774, 140)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "带载斜率"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_1)
        Me.Panel3.Controls.Add(Me.EditConfig_2)
        Me.Panel3.Controls.Add(Me.EditConfig_3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 118)
        Me.Panel3.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(13, 34)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "平均差频"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.EditConfig_6)
        Me.GroupBox2.Controls.Add(Me.EditConfig_5)
        Me.GroupBox2.Controls.Add(Me.EditConfig_4)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(154, 182)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(774, 193)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "其它"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox4.Controls.Add(Me.EditConfig_7)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(154, 681)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(774, 115)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "卸载失败"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(13, 32)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(138, 18)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "卸载失败分闸使能"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(154, 381)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 295)
        Me.Panel1.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(885, 278)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "调速"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(832, 236)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(51, 23)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "设置"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(777, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 14)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "0"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(832, 207)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(51, 23)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "设置"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(778, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 14)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "0"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(832, 177)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(51, 23)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "设置"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(777, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "0"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(832, 146)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(51, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "设置"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(778, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "0"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(832, 115)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "设置"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(778, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 14)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "0"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(832, 86)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(51, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(777, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(832, 59)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "设置"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(778, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 14)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CheckBox5)
        Me.Panel2.Controls.Add(Me.EditConfig_8)
        Me.Panel2.Controls.Add(Me.EditConfig_14)
        Me.Panel2.Controls.Add(Me.EditConfig_13)
        Me.Panel2.Controls.Add(Me.EditConfig_12)
        Me.Panel2.Controls.Add(Me.EditConfig_11)
        Me.Panel2.Controls.Add(Me.EditConfig_10)
        Me.Panel2.Controls.Add(Me.EditConfig_9)
        Me.Panel2.Location = New System.Drawing.Point(3, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(768, 259)
        Me.Panel2.TabIndex = 2
        '
        'CheckBox5
        '
        Me.CheckBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(13, 11)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(96, 18)
        Me.CheckBox5.TabIndex = 7
        Me.CheckBox5.Text = "电位器使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(13, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(744, 36)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Label8"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_8.CName = "调速增益"
        Me.EditConfig_8.CNTScale = 1
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 1000
        Me.EditConfig_8.CNumMin = 1
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = 70
        Me.EditConfig_8.CRange = "(1-1000)"
        Me.EditConfig_8.CRangeRightMove = 10
        Me.EditConfig_8.CTrackMax = 1000
        Me.EditConfig_8.CTrackMin = 1
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CValue = 20
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(7, 216)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_8.TabIndex = 11
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "频率死区Δf"
        Me.EditConfig_14.CNTScale = 10
        Me.EditConfig_14.CNumIncrement = 0.1
        Me.EditConfig_14.CNumMax = 0.3
        Me.EditConfig_14.CNumMin = 0.1
        Me.EditConfig_14.CNumPoint = 1
        Me.EditConfig_14.CNumRightMove = 70
        Me.EditConfig_14.CRange = "(0.1-0.3)Hz"
        Me.EditConfig_14.CRangeRightMove = 10
        Me.EditConfig_14.CTrackMax = 3
        Me.EditConfig_14.CTrackMin = 1
        Me.EditConfig_14.CUnit = "Hz"
        Me.EditConfig_14.CValue = 3
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(7, 187)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_14.TabIndex = 10
        '
        'EditConfig_13
        '
        Me.EditConfig_13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_13.CName = "有功死区Δp"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 15
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = 70
        Me.EditConfig_13.CRange = "(0-15)%"
        Me.EditConfig_13.CRangeRightMove = 10
        Me.EditConfig_13.CTrackMax = 15
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = 5
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(7, 158)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_13.TabIndex = 7
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "频率范围Xf"
        Me.EditConfig_12.CNTScale = 10
        Me.EditConfig_12.CNumIncrement = 0.1
        Me.EditConfig_12.CNumMax = 2.5
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 1
        Me.EditConfig_12.CNumRightMove = 70
        Me.EditConfig_12.CRange = "(0-2.5)Hz"
        Me.EditConfig_12.CRangeRightMove = 10
        Me.EditConfig_12.CTrackMax = 25
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "Hz"
        Me.EditConfig_12.CValue = 25
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(7, 129)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_12.TabIndex = 1
        '
        'EditConfig_11
        '
        Me.EditConfig_11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_11.CName = "有功范围Xp"
        Me.EditConfig_11.CNTScale = 1
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 50
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = 70
        Me.EditConfig_11.CRange = "(0-50)±%"
        Me.EditConfig_11.CRangeRightMove = 10
        Me.EditConfig_11.CTrackMax = 50
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "±%"
        Me.EditConfig_11.CValue = 50
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(7, 100)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_11.TabIndex = 9
        '
        'EditConfig_10
        '
        Me.EditConfig_10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_10.CName = "增益Tp"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 200
        Me.EditConfig_10.CNumMin = 1
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = 70
        Me.EditConfig_10.CRange = "(1-200)"
        Me.EditConfig_10.CRangeRightMove = 10
        Me.EditConfig_10.CTrackMax = 200
        Me.EditConfig_10.CTrackMin = 1
        Me.EditConfig_10.CUnit = ""
        Me.EditConfig_10.CValue = 20
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(7, 71)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_10.TabIndex = 8
        '
        'EditConfig_9
        '
        Me.EditConfig_9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_9.CName = "最小脉冲Tn "
        Me.EditConfig_9.CNTScale = 1
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 500
        Me.EditConfig_9.CNumMin = 25
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = 70
        Me.EditConfig_9.CRange = "(25-500)ms"
        Me.EditConfig_9.CRangeRightMove = 10
        Me.EditConfig_9.CTrackMax = 500
        Me.EditConfig_9.CTrackMin = 25
        Me.EditConfig_9.CUnit = "ms"
        Me.EditConfig_9.CValue = 100
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(7, 42)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_9.TabIndex = 7
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "延时值"
        Me.EditConfig_7.CNTScale = 1
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = 70
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = 10
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = 0
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = HLS300.EditConfig_.CVType.显示时间
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(10, 62)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_7.TabIndex = 1
        '
        'EditConfig_6
        '
        Me.EditConfig_6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_6.CName = "功率调节限制"
        Me.EditConfig_6.CNTScale = 10
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = 50
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 1
        Me.EditConfig_6.CNumRightMove = 70
        Me.EditConfig_6.CRange = "(0-50.0)%"
        Me.EditConfig_6.CRangeRightMove = 10
        Me.EditConfig_6.CTrackMax = 500
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = 0
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(13, 125)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_6.TabIndex = 2
        '
        'EditConfig_5
        '
        Me.EditConfig_5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_5.CName = "负载反馈百分比"
        Me.EditConfig_5.CNTScale = 1
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 100
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = 70
        Me.EditConfig_5.CRange = "(0-100)%"
        Me.EditConfig_5.CRangeRightMove = 10
        Me.EditConfig_5.CTrackMax = 100
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "%"
        Me.EditConfig_5.CValue = 0
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(13, 96)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_5.TabIndex = 2
        '
        'EditConfig_4
        '
        Me.EditConfig_4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EditConfig_4.CName = "最小带载百分比"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 100
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = 70
        Me.EditConfig_4.CRange = "(0-100)%"
        Me.EditConfig_4.CRangeRightMove = 10
        Me.EditConfig_4.CTrackMax = 100
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "%"
        Me.EditConfig_4.CValue = 0
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(13, 67)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_4.TabIndex = 1
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "阈值"
        Me.EditConfig_1.CNTScale = 10
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = 100
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 1
        Me.EditConfig_1.CNumRightMove = 70
        Me.EditConfig_1.CRange = "(0-100)%"
        Me.EditConfig_1.CRangeRightMove = 10
        Me.EditConfig_1.CTrackMax = 1000
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "%"
        Me.EditConfig_1.CValue = 0
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(10, 3)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "延时点"
        Me.EditConfig_2.CNTScale = 10
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = 40
        Me.EditConfig_2.CNumMin = 1
        Me.EditConfig_2.CNumPoint = 1
        Me.EditConfig_2.CNumRightMove = 70
        Me.EditConfig_2.CRange = "(1-40)%"
        Me.EditConfig_2.CRangeRightMove = 10
        Me.EditConfig_2.CTrackMax = 400
        Me.EditConfig_2.CTrackMin = 10
        Me.EditConfig_2.CUnit = "%"
        Me.EditConfig_2.CValue = 10
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(10, 32)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_2.TabIndex = 0
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "延时值"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 30
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = 70
        Me.EditConfig_3.CRange = "(0-30)s"
        Me.EditConfig_3.CRangeRightMove = 10
        Me.EditConfig_3.CTrackMax = 30
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = 0
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = HLS300.EditConfig_.CVType.显示时间
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(10, 61)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(747, 29)
        Me.EditConfig_3.TabIndex = 0
        '
        'Frm_LoadA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 817)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_LoadA"
        Me.Text = "功率均分"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As HLS300.EditConfig_
    Friend WithEvents EditConfig_2 As HLS300.EditConfig_
    Friend WithEvents EditConfig_3 As HLS300.EditConfig_
    Friend WithEvents EditConfig_4 As HLS300.EditConfig_
    Friend WithEvents EditConfig_5 As HLS300.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_6 As HLS300.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_7 As HLS300.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_8 As HLS300.EditConfig_
    Friend WithEvents EditConfig_14 As HLS300.EditConfig_
    Friend WithEvents EditConfig_13 As HLS300.EditConfig_
    Friend WithEvents EditConfig_12 As HLS300.EditConfig_
    Friend WithEvents EditConfig_11 As HLS300.EditConfig_
    Friend WithEvents EditConfig_10 As HLS300.EditConfig_
    Friend WithEvents EditConfig_9 As HLS300.EditConfig_
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
