<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Load300A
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Load300A))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.EditConfig_15 = New HLS300.EditConfig_
        Me.EditConfig_16 = New HLS300.EditConfig_
        Me.EditConfig_17 = New HLS300.EditConfig_
        Me.EditConfig_18 = New HLS300.EditConfig_
        Me.EditConfig_19 = New HLS300.EditConfig_
        Me.EditConfig_20 = New HLS300.EditConfig_
        Me.EditConfig_21 = New HLS300.EditConfig_
        Me.EditConfig_7 = New HLS300.EditConfig_
        Me.EditConfig_8 = New HLS300.EditConfig_
        Me.EditConfig_14 = New HLS300.EditConfig_
        Me.EditConfig_13 = New HLS300.EditConfig_
        Me.EditConfig_12 = New HLS300.EditConfig_
        Me.EditConfig_11 = New HLS300.EditConfig_
        Me.EditConfig_10 = New HLS300.EditConfig_
        Me.EditConfig_9 = New HLS300.EditConfig_
        Me.EditConfig_23 = New HLS300.EditConfig_
        Me.EditConfig_22 = New HLS300.EditConfig_
        Me.EditConfig_6 = New HLS300.EditConfig_
        Me.EditConfig_5 = New HLS300.EditConfig_
        Me.EditConfig_4 = New HLS300.EditConfig_
        Me.EditConfig_1 = New HLS300.EditConfig_
        Me.EditConfig_2 = New HLS300.EditConfig_
        Me.EditConfig_3 = New HLS300.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.Button8)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Button10)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Button8
        '
        Me.Button8.AccessibleDescription = Nothing
        Me.Button8.AccessibleName = Nothing
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.BackgroundImage = Nothing
        Me.Button8.Font = Nothing
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Button9
        '
        Me.Button9.AccessibleDescription = Nothing
        Me.Button9.AccessibleName = Nothing
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.BackgroundImage = Nothing
        Me.Button9.Font = Nothing
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Button10
        '
        Me.Button10.AccessibleDescription = Nothing
        Me.Button10.AccessibleName = Nothing
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.BackgroundImage = Nothing
        Me.Button10.Font = Nothing
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Button11
        '
        Me.Button11.AccessibleDescription = Nothing
        Me.Button11.AccessibleName = Nothing
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.BackgroundImage = Nothing
        Me.Button11.Font = Nothing
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'Button12
        '
        Me.Button12.AccessibleDescription = Nothing
        Me.Button12.AccessibleName = Nothing
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.BackgroundImage = Nothing
        Me.Button12.Font = Nothing
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Button13
        '
        Me.Button13.AccessibleDescription = Nothing
        Me.Button13.AccessibleName = Nothing
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.BackgroundImage = Nothing
        Me.Button13.Font = Nothing
        Me.Button13.Name = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Button14
        '
        Me.Button14.AccessibleDescription = Nothing
        Me.Button14.AccessibleName = Nothing
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.BackgroundImage = Nothing
        Me.Button14.Font = Nothing
        Me.Button14.Name = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.EditConfig_15)
        Me.Panel4.Controls.Add(Me.CheckBox3)
        Me.Panel4.Controls.Add(Me.EditConfig_16)
        Me.Panel4.Controls.Add(Me.EditConfig_17)
        Me.Panel4.Controls.Add(Me.EditConfig_18)
        Me.Panel4.Controls.Add(Me.EditConfig_19)
        Me.Panel4.Controls.Add(Me.EditConfig_20)
        Me.Panel4.Controls.Add(Me.EditConfig_21)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        '
        'CheckBox3
        '
        Me.CheckBox3.AccessibleDescription = Nothing
        Me.CheckBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.BackgroundImage = Nothing
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.EditConfig_7)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AccessibleDescription = Nothing
        Me.CheckBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.BackgroundImage = Nothing
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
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
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Button7
        '
        Me.Button7.AccessibleDescription = Nothing
        Me.Button7.AccessibleName = Nothing
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.BackgroundImage = Nothing
        Me.Button7.Font = Nothing
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Button6
        '
        Me.Button6.AccessibleDescription = Nothing
        Me.Button6.AccessibleName = Nothing
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.BackgroundImage = Nothing
        Me.Button6.Font = Nothing
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Button5
        '
        Me.Button5.AccessibleDescription = Nothing
        Me.Button5.AccessibleName = Nothing
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.BackgroundImage = Nothing
        Me.Button5.Font = Nothing
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Button4.Font = Nothing
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.Controls.Add(Me.CheckBox5)
        Me.Panel2.Controls.Add(Me.EditConfig_8)
        Me.Panel2.Controls.Add(Me.EditConfig_14)
        Me.Panel2.Controls.Add(Me.EditConfig_13)
        Me.Panel2.Controls.Add(Me.EditConfig_12)
        Me.Panel2.Controls.Add(Me.EditConfig_11)
        Me.Panel2.Controls.Add(Me.EditConfig_10)
        Me.Panel2.Controls.Add(Me.EditConfig_9)
        Me.Panel2.Font = Nothing
        Me.Panel2.Name = "Panel2"
        '
        'CheckBox5
        '
        Me.CheckBox5.AccessibleDescription = Nothing
        Me.CheckBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.BackgroundImage = Nothing
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.EditConfig_23)
        Me.GroupBox2.Controls.Add(Me.EditConfig_22)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.EditConfig_6)
        Me.GroupBox2.Controls.Add(Me.EditConfig_5)
        Me.GroupBox2.Controls.Add(Me.EditConfig_4)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AccessibleDescription = Nothing
        Me.CheckBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.BackgroundImage = Nothing
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackgroundImage = Nothing
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.Controls.Add(Me.EditConfig_1)
        Me.Panel3.Controls.Add(Me.EditConfig_2)
        Me.Panel3.Controls.Add(Me.EditConfig_3)
        Me.Panel3.Font = Nothing
        Me.Panel3.Name = "Panel3"
        '
        'Timer1
        '
        '
        'EditConfig_15
        '
        Me.EditConfig_15.AccessibleDescription = Nothing
        Me.EditConfig_15.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_15, "EditConfig_15")
        Me.EditConfig_15.BackgroundImage = Nothing
        Me.EditConfig_15.CName = "调压增益"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 1000
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = CType(70, Long)
        Me.EditConfig_15.CRange = "(0-1000)%"
        Me.EditConfig_15.CRangeRightMove = CType(10, Long)
        Me.EditConfig_15.CTrackMax = 1000
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "%"
        Me.EditConfig_15.CValue = CType(20, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_15.Name = "EditConfig_15"
        '
        'EditConfig_16
        '
        Me.EditConfig_16.AccessibleDescription = Nothing
        Me.EditConfig_16.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_16, "EditConfig_16")
        Me.EditConfig_16.BackgroundImage = Nothing
        Me.EditConfig_16.CName = "电压死区Δf"
        Me.EditConfig_16.CNTScale = CType(10, Long)
        Me.EditConfig_16.CNumIncrement = 0.1
        Me.EditConfig_16.CNumMax = CType(15, Double)
        Me.EditConfig_16.CNumMin = CType(0.1, Double)
        Me.EditConfig_16.CNumPoint = 1
        Me.EditConfig_16.CNumRightMove = CType(70, Long)
        Me.EditConfig_16.CRange = "(0.1-15.0)%"
        Me.EditConfig_16.CRangeRightMove = CType(10, Long)
        Me.EditConfig_16.CTrackMax = 150
        Me.EditConfig_16.CTrackMin = 1
        Me.EditConfig_16.CUnit = "%"
        Me.EditConfig_16.CValue = CType(3, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_16.Name = "EditConfig_16"
        '
        'EditConfig_17
        '
        Me.EditConfig_17.AccessibleDescription = Nothing
        Me.EditConfig_17.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_17, "EditConfig_17")
        Me.EditConfig_17.BackgroundImage = Nothing
        Me.EditConfig_17.CName = "无功死区Δp"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = CType(15, Double)
        Me.EditConfig_17.CNumMin = CType(1, Double)
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = CType(70, Long)
        Me.EditConfig_17.CRange = "(1-15)%"
        Me.EditConfig_17.CRangeRightMove = CType(10, Long)
        Me.EditConfig_17.CTrackMax = CType(15, Double)
        Me.EditConfig_17.CTrackMin = CType(1, Double)
        Me.EditConfig_17.CUnit = "%"
        Me.EditConfig_17.CValue = CType(5, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_17.Name = "EditConfig_17"
        '
        'EditConfig_18
        '
        Me.EditConfig_18.AccessibleDescription = Nothing
        Me.EditConfig_18.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_18, "EditConfig_18")
        Me.EditConfig_18.BackgroundImage = Nothing
        Me.EditConfig_18.CName = "电压范围Xu"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = CType(20, Double)
        Me.EditConfig_18.CNumMin = CType(0, Double)
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = CType(70, Long)
        Me.EditConfig_18.CRange = "(0-20)±%"
        Me.EditConfig_18.CRangeRightMove = CType(10, Long)
        Me.EditConfig_18.CTrackMax = CType(20, Double)
        Me.EditConfig_18.CTrackMin = CType(0, Double)
        Me.EditConfig_18.CUnit = "±%"
        Me.EditConfig_18.CValue = CType(20, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_18.Name = "EditConfig_18"
        '
        'EditConfig_19
        '
        Me.EditConfig_19.AccessibleDescription = Nothing
        Me.EditConfig_19.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_19, "EditConfig_19")
        Me.EditConfig_19.BackgroundImage = Nothing
        Me.EditConfig_19.CName = "无功范围Xp"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = CType(50, Double)
        Me.EditConfig_19.CNumMin = CType(0, Double)
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = CType(70, Long)
        Me.EditConfig_19.CRange = "(0-50)±%"
        Me.EditConfig_19.CRangeRightMove = CType(10, Long)
        Me.EditConfig_19.CTrackMax = CType(50, Double)
        Me.EditConfig_19.CTrackMin = CType(0, Double)
        Me.EditConfig_19.CUnit = "±%"
        Me.EditConfig_19.CValue = CType(50, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_19.Name = "EditConfig_19"
        '
        'EditConfig_20
        '
        Me.EditConfig_20.AccessibleDescription = Nothing
        Me.EditConfig_20.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_20, "EditConfig_20")
        Me.EditConfig_20.BackgroundImage = Nothing
        Me.EditConfig_20.CName = "增益Tp"
        Me.EditConfig_20.CNTScale = CType(100, Long)
        Me.EditConfig_20.CNumIncrement = 0.01
        Me.EditConfig_20.CNumMax = CType(10, Double)
        Me.EditConfig_20.CNumMin = CType(0.01, Double)
        Me.EditConfig_20.CNumPoint = 2
        Me.EditConfig_20.CNumRightMove = CType(70, Long)
        Me.EditConfig_20.CRange = "(0.01-10.00)s"
        Me.EditConfig_20.CRangeRightMove = CType(10, Long)
        Me.EditConfig_20.CTrackMax = 1000
        Me.EditConfig_20.CTrackMin = 1
        Me.EditConfig_20.CUnit = "s"
        Me.EditConfig_20.CValue = CType(200, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_20.Name = "EditConfig_20"
        '
        'EditConfig_21
        '
        Me.EditConfig_21.AccessibleDescription = Nothing
        Me.EditConfig_21.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_21, "EditConfig_21")
        Me.EditConfig_21.BackgroundImage = Nothing
        Me.EditConfig_21.CName = "最小脉冲Tn "
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = CType(500, Double)
        Me.EditConfig_21.CNumMin = CType(25, Double)
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CNumRightMove = CType(70, Long)
        Me.EditConfig_21.CRange = "(25-500)ms"
        Me.EditConfig_21.CRangeRightMove = CType(10, Long)
        Me.EditConfig_21.CTrackMax = CType(500, Double)
        Me.EditConfig_21.CTrackMin = CType(25, Double)
        Me.EditConfig_21.CUnit = "ms"
        Me.EditConfig_21.CValue = CType(100, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_21.Name = "EditConfig_21"
        '
        'EditConfig_7
        '
        Me.EditConfig_7.AccessibleDescription = Nothing
        Me.EditConfig_7.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_7, "EditConfig_7")
        Me.EditConfig_7.BackgroundImage = Nothing
        Me.EditConfig_7.CName = "延时值"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = CType(3600, Double)
        Me.EditConfig_7.CNumMin = CType(0, Double)
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(70, Long)
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = CType(10, Long)
        Me.EditConfig_7.CTrackMax = CType(3600, Double)
        Me.EditConfig_7.CTrackMin = CType(0, Double)
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(0, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = HLS300.EditConfig_.CVType.显示时间
        Me.EditConfig_7.Name = "EditConfig_7"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.AccessibleDescription = Nothing
        Me.EditConfig_8.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_8, "EditConfig_8")
        Me.EditConfig_8.BackgroundImage = Nothing
        Me.EditConfig_8.CName = "调频增益"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = CType(1000, Double)
        Me.EditConfig_8.CNumMin = CType(0, Double)
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(70, Long)
        Me.EditConfig_8.CRange = "(0-1000)%"
        Me.EditConfig_8.CRangeRightMove = CType(10, Long)
        Me.EditConfig_8.CTrackMax = CType(1000, Double)
        Me.EditConfig_8.CTrackMin = CType(0, Double)
        Me.EditConfig_8.CUnit = "%"
        Me.EditConfig_8.CValue = CType(20, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_8.Name = "EditConfig_8"
        '
        'EditConfig_14
        '
        Me.EditConfig_14.AccessibleDescription = Nothing
        Me.EditConfig_14.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_14, "EditConfig_14")
        Me.EditConfig_14.BackgroundImage = Nothing
        Me.EditConfig_14.CName = "频率死区Δf"
        Me.EditConfig_14.CNTScale = CType(10, Long)
        Me.EditConfig_14.CNumIncrement = 0.1
        Me.EditConfig_14.CNumMax = 0.3
        Me.EditConfig_14.CNumMin = CType(0.1, Double)
        Me.EditConfig_14.CNumPoint = 1
        Me.EditConfig_14.CNumRightMove = CType(70, Long)
        Me.EditConfig_14.CRange = "(0.1-0.3)Hz"
        Me.EditConfig_14.CRangeRightMove = CType(10, Long)
        Me.EditConfig_14.CTrackMax = 3
        Me.EditConfig_14.CTrackMin = 1
        Me.EditConfig_14.CUnit = "Hz"
        Me.EditConfig_14.CValue = CType(3, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_14.Name = "EditConfig_14"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.AccessibleDescription = Nothing
        Me.EditConfig_13.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.BackgroundImage = Nothing
        Me.EditConfig_13.CName = "有功死区Δp"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = CType(15, Double)
        Me.EditConfig_13.CNumMin = CType(1, Double)
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(70, Long)
        Me.EditConfig_13.CRange = "(1-15)%"
        Me.EditConfig_13.CRangeRightMove = CType(10, Long)
        Me.EditConfig_13.CTrackMax = CType(15, Double)
        Me.EditConfig_13.CTrackMin = CType(1, Double)
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(5, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.AccessibleDescription = Nothing
        Me.EditConfig_12.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.BackgroundImage = Nothing
        Me.EditConfig_12.CName = "频率范围Xf"
        Me.EditConfig_12.CNTScale = CType(10, Long)
        Me.EditConfig_12.CNumIncrement = 0.1
        Me.EditConfig_12.CNumMax = 2.5
        Me.EditConfig_12.CNumMin = CType(0, Double)
        Me.EditConfig_12.CNumPoint = 1
        Me.EditConfig_12.CNumRightMove = CType(70, Long)
        Me.EditConfig_12.CRange = "(0-2.5)Hz"
        Me.EditConfig_12.CRangeRightMove = CType(10, Long)
        Me.EditConfig_12.CTrackMax = 25
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "Hz"
        Me.EditConfig_12.CValue = CType(25, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'EditConfig_11
        '
        Me.EditConfig_11.AccessibleDescription = Nothing
        Me.EditConfig_11.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.BackgroundImage = Nothing
        Me.EditConfig_11.CName = "有功范围Xp"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = CType(50, Double)
        Me.EditConfig_11.CNumMin = CType(0, Double)
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = CType(70, Long)
        Me.EditConfig_11.CRange = "(0-50)±%"
        Me.EditConfig_11.CRangeRightMove = CType(10, Long)
        Me.EditConfig_11.CTrackMax = CType(50, Double)
        Me.EditConfig_11.CTrackMin = CType(0, Double)
        Me.EditConfig_11.CUnit = "±%"
        Me.EditConfig_11.CValue = CType(50, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.AccessibleDescription = Nothing
        Me.EditConfig_10.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_10, "EditConfig_10")
        Me.EditConfig_10.BackgroundImage = Nothing
        Me.EditConfig_10.CName = "增益Tp"
        Me.EditConfig_10.CNTScale = CType(100, Long)
        Me.EditConfig_10.CNumIncrement = 0.01
        Me.EditConfig_10.CNumMax = CType(10, Double)
        Me.EditConfig_10.CNumMin = CType(0.01, Double)
        Me.EditConfig_10.CNumPoint = 2
        Me.EditConfig_10.CNumRightMove = CType(70, Long)
        Me.EditConfig_10.CRange = "(0.01-10.00)s"
        Me.EditConfig_10.CRangeRightMove = CType(10, Long)
        Me.EditConfig_10.CTrackMax = 1000
        Me.EditConfig_10.CTrackMin = 1
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(200, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_10.Name = "EditConfig_10"
        '
        'EditConfig_9
        '
        Me.EditConfig_9.AccessibleDescription = Nothing
        Me.EditConfig_9.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_9, "EditConfig_9")
        Me.EditConfig_9.BackgroundImage = Nothing
        Me.EditConfig_9.CName = "最小脉冲Tn "
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = CType(500, Double)
        Me.EditConfig_9.CNumMin = CType(25, Double)
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(70, Long)
        Me.EditConfig_9.CRange = "(25-500)ms"
        Me.EditConfig_9.CRangeRightMove = CType(10, Long)
        Me.EditConfig_9.CTrackMax = CType(500, Double)
        Me.EditConfig_9.CTrackMin = CType(25, Double)
        Me.EditConfig_9.CUnit = "ms"
        Me.EditConfig_9.CValue = CType(100, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_9.Name = "EditConfig_9"
        '
        'EditConfig_23
        '
        Me.EditConfig_23.AccessibleDescription = Nothing
        Me.EditConfig_23.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_23, "EditConfig_23")
        Me.EditConfig_23.BackgroundImage = Nothing
        Me.EditConfig_23.CName = "无功功率调节限制"
        Me.EditConfig_23.CNTScale = CType(10, Long)
        Me.EditConfig_23.CNumIncrement = 0.1
        Me.EditConfig_23.CNumMax = CType(50, Double)
        Me.EditConfig_23.CNumMin = CType(0, Double)
        Me.EditConfig_23.CNumPoint = 1
        Me.EditConfig_23.CNumRightMove = CType(70, Long)
        Me.EditConfig_23.CRange = "(0-50.0)%"
        Me.EditConfig_23.CRangeRightMove = CType(10, Long)
        Me.EditConfig_23.CTrackMax = CType(500, Double)
        Me.EditConfig_23.CTrackMin = CType(0, Double)
        Me.EditConfig_23.CUnit = "%"
        Me.EditConfig_23.CValue = CType(0, Long)
        Me.EditConfig_23.CView = "CView"
        Me.EditConfig_23.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_23.Name = "EditConfig_23"
        '
        'EditConfig_22
        '
        Me.EditConfig_22.AccessibleDescription = Nothing
        Me.EditConfig_22.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_22, "EditConfig_22")
        Me.EditConfig_22.BackgroundImage = Nothing
        Me.EditConfig_22.CName = "电压负载反馈百分比"
        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = CType(100, Double)
        Me.EditConfig_22.CNumMin = CType(1, Double)
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CNumRightMove = CType(70, Long)
        Me.EditConfig_22.CRange = "(1-100)%"
        Me.EditConfig_22.CRangeRightMove = CType(10, Long)
        Me.EditConfig_22.CTrackMax = CType(100, Double)
        Me.EditConfig_22.CTrackMin = CType(1, Double)
        Me.EditConfig_22.CUnit = "%"
        Me.EditConfig_22.CValue = CType(1, Long)
        Me.EditConfig_22.CView = "CView"
        Me.EditConfig_22.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_22.Name = "EditConfig_22"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.AccessibleDescription = Nothing
        Me.EditConfig_6.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_6, "EditConfig_6")
        Me.EditConfig_6.BackgroundImage = Nothing
        Me.EditConfig_6.CName = "功率调节限制"
        Me.EditConfig_6.CNTScale = CType(10, Long)
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = CType(50, Double)
        Me.EditConfig_6.CNumMin = CType(0, Double)
        Me.EditConfig_6.CNumPoint = 1
        Me.EditConfig_6.CNumRightMove = CType(70, Long)
        Me.EditConfig_6.CRange = "(0-50.0)%"
        Me.EditConfig_6.CRangeRightMove = CType(10, Long)
        Me.EditConfig_6.CTrackMax = CType(500, Double)
        Me.EditConfig_6.CTrackMin = CType(0, Double)
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_6.Name = "EditConfig_6"
        '
        'EditConfig_5
        '
        Me.EditConfig_5.AccessibleDescription = Nothing
        Me.EditConfig_5.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_5, "EditConfig_5")
        Me.EditConfig_5.BackgroundImage = Nothing
        Me.EditConfig_5.CName = "负载反馈百分比"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = CType(100, Double)
        Me.EditConfig_5.CNumMin = CType(1, Double)
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(70, Long)
        Me.EditConfig_5.CRange = "(1-100)%"
        Me.EditConfig_5.CRangeRightMove = CType(10, Long)
        Me.EditConfig_5.CTrackMax = CType(100, Double)
        Me.EditConfig_5.CTrackMin = CType(1, Double)
        Me.EditConfig_5.CUnit = "%"
        Me.EditConfig_5.CValue = CType(1, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_5.Name = "EditConfig_5"
        '
        'EditConfig_4
        '
        Me.EditConfig_4.AccessibleDescription = Nothing
        Me.EditConfig_4.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_4, "EditConfig_4")
        Me.EditConfig_4.BackgroundImage = Nothing
        Me.EditConfig_4.CName = "最小带载百分比"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = CType(100, Double)
        Me.EditConfig_4.CNumMin = CType(0, Double)
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(70, Long)
        Me.EditConfig_4.CRange = "(0-100)%"
        Me.EditConfig_4.CRangeRightMove = CType(10, Long)
        Me.EditConfig_4.CTrackMax = CType(100, Double)
        Me.EditConfig_4.CTrackMin = CType(0, Double)
        Me.EditConfig_4.CUnit = "%"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_4.Name = "EditConfig_4"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.AccessibleDescription = Nothing
        Me.EditConfig_1.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
        Me.EditConfig_1.BackgroundImage = Nothing
        Me.EditConfig_1.CName = "阈值"
        Me.EditConfig_1.CNTScale = CType(10, Long)
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = CType(100, Double)
        Me.EditConfig_1.CNumMin = CType(0.1, Double)
        Me.EditConfig_1.CNumPoint = 1
        Me.EditConfig_1.CNumRightMove = CType(70, Long)
        Me.EditConfig_1.CRange = "(0.1-100.0)%/s"
        Me.EditConfig_1.CRangeRightMove = CType(10, Long)
        Me.EditConfig_1.CTrackMax = 1000
        Me.EditConfig_1.CTrackMin = CType(1, Double)
        Me.EditConfig_1.CUnit = "%/s"
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_1.Name = "EditConfig_1"
        '
        'EditConfig_2
        '
        Me.EditConfig_2.AccessibleDescription = Nothing
        Me.EditConfig_2.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
        Me.EditConfig_2.BackgroundImage = Nothing
        Me.EditConfig_2.CName = "延时点"
        Me.EditConfig_2.CNTScale = CType(10, Long)
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = CType(40, Double)
        Me.EditConfig_2.CNumMin = CType(0.1, Double)
        Me.EditConfig_2.CNumPoint = 1
        Me.EditConfig_2.CNumRightMove = CType(70, Long)
        Me.EditConfig_2.CRange = "(0.1-40.0)%"
        Me.EditConfig_2.CRangeRightMove = CType(10, Long)
        Me.EditConfig_2.CTrackMax = CType(400, Double)
        Me.EditConfig_2.CTrackMin = CType(1, Double)
        Me.EditConfig_2.CUnit = "%"
        Me.EditConfig_2.CValue = CType(10, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = HLS300.EditConfig_.CVType.正常显示
        Me.EditConfig_2.Name = "EditConfig_2"
        '
        'EditConfig_3
        '
        Me.EditConfig_3.AccessibleDescription = Nothing
        Me.EditConfig_3.AccessibleName = Nothing
        resources.ApplyResources(Me.EditConfig_3, "EditConfig_3")
        Me.EditConfig_3.BackgroundImage = Nothing
        Me.EditConfig_3.CName = "延时值"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = CType(3600, Double)
        Me.EditConfig_3.CNumMin = CType(0, Double)
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(70, Long)
        Me.EditConfig_3.CRange = "(0-3600)s"
        Me.EditConfig_3.CRangeRightMove = CType(10, Long)
        Me.EditConfig_3.CTrackMax = CType(3600, Double)
        Me.EditConfig_3.CTrackMin = CType(0, Double)
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = HLS300.EditConfig_.CVType.显示时间
        Me.EditConfig_3.Name = "EditConfig_3"
        '
        'Frm_Load300A
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.Name = "Frm_Load300A"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_16 As HLS300.EditConfig_
    Friend WithEvents EditConfig_17 As HLS300.EditConfig_
    Friend WithEvents EditConfig_18 As HLS300.EditConfig_
    Friend WithEvents EditConfig_19 As HLS300.EditConfig_
    Friend WithEvents EditConfig_20 As HLS300.EditConfig_
    Friend WithEvents EditConfig_21 As HLS300.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_7 As HLS300.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_23 As HLS300.EditConfig_
    Friend WithEvents EditConfig_22 As HLS300.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_6 As HLS300.EditConfig_
    Friend WithEvents EditConfig_5 As HLS300.EditConfig_
    Friend WithEvents EditConfig_4 As HLS300.EditConfig_
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As HLS300.EditConfig_
    Friend WithEvents EditConfig_2 As HLS300.EditConfig_
    Friend WithEvents EditConfig_3 As HLS300.EditConfig_
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_15 As HLS300.EditConfig_
End Class
