''' <summary>
''' A settings form that moves a block of IndataConfig entries, indices 47 to 53 and, depending on
''' version and link state, 58 to 63, 72, 75, 77 and 78, between the shared config array and its
''' edit controls and check boxes. Loading reads the version, applies captions, fills the controls
''' through ReadValue and starts the timer. The timer then shows live values in labels. Each change
''' of Enabled reads or writes according to ReadWriteFlag, and closing writes back unless
''' ComCmd.RConfig is set. Each Set button sends one value on its own by filling JZDataBuf and
''' assigning a code to ComCmd.WriteJZDataConfig.
''' </summary>
Public Class Frm_LoadA
    ''' <summary>
    ''' Declared without a type, so the comparisons with 20 in ReadValue, WriteValue and Load are
    ''' late-bound. It is set once in Load.
    ''' </summary>
    Dim version
    ''' <summary>
    ''' Toggling Enabled works as a sync signal from outside the form. ReadWriteFlag decides whether
    ''' the shared array is copied into the controls or the controls are copied back.
    ''' </summary>
    Private Sub Frm_LoadA_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            Call ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_LoadA_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When ComCmd.RConfig is True the controls are not copied back, so the array keeps what it
        ' held before the form closed.
        If ComCmd.RConfig = False Then
            Call WriteValue()
        End If
        Timer1.Enabled = False
        ' Read1300 is set True in Load and cleared here, together with the timer, so it is True
        ' only while the form is open.
        FrmMain.Read1300 = False
    End Sub

    Private Sub Frm_LoadA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must come before Linguister, because Linguister ends by calling ReadValue, which
        ' branches on version.
        version = RealTimeData(Monitor.控制器软件版本)
        Call Linguister()
        ' On a communication error the two group boxes keep their designer visibility. ReadValue
        ' and WriteValue still treat the error like version 20 or above.
        If ComData_Err Or Com_Err Then

        Else
            If version >= 20 Then
                Me.GroupBox3.Visible = True
                Me.GroupBox4.Visible = True
            Else
                Me.GroupBox3.Visible = False
                Me.GroupBox4.Visible = False
            End If
        End If
        Me.Timer1.Enabled = True
        FrmMain.Read1300 = True
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = IndataConfig(47)
            EditConfig_2.CValue = IndataConfig(48)
            EditConfig_3.CValue = IndataConfig(49)
            EditConfig_4.CValue = IndataConfig(50)
            EditConfig_5.CValue = IndataConfig(51)
            ' Only a stored 1 checks the box. Any other value, such as 2, leaves it unchecked.
            CheckBox1.Checked = IIf(IndataConfig(52) = 1, True, False)
            ' Version 20 or above, or no link, uses a tenths scale. A stored 125 then appears as
            ' 12.5 within 0 to 50.0, with the trackbar running to 500.
            If version >= 20 Or ComData_Err Or Com_Err Then
                EditConfig_6.CNTScale = 10
                EditConfig_6.CNumIncrement = 0.1
                EditConfig_6.CNumPoint = 1
                EditConfig_6.CTrackMax = 500
                EditConfig_6.CRange = "(0-50.0)%"
                EditConfig_6.CValue = IndataConfig(53)
            Else
                EditConfig_6.CNTScale = 1
                EditConfig_6.CNumIncrement = 1
                EditConfig_6.CNumPoint = 0
                EditConfig_6.CTrackMax = 50
                EditConfig_6.CRange = "(0-50)%"
                ' Older versions show whole percent. A stored 300 is above 50, so it is divided
                ' down to 30. A stored 40 is shown as 40.
                EditConfig_6.CValue = IIf(IndataConfig(53) > 50, IndataConfig(53) / 10, IndataConfig(53))
            End If
            ' Below version 20 with working comms, indices 58 to 63, 72, 75, 77 and 78 are neither
            ' read nor written by this form. They keep whatever the config already holds.
            If version >= 20 Or ComData_Err Or Com_Err Then
                ' Setting Checked raises CheckBox5_CheckedChanged only when the value actually
                ' changes, and that handler also hides or shows the labels and buttons.
                CheckBox5.Checked = IIf(IndataConfig(72) = 1, True, False)
                EditConfig_9.CValue = IndataConfig(58)
                EditConfig_10.CValue = IndataConfig(59)
                EditConfig_11.CValue = IndataConfig(60)
                EditConfig_12.CValue = IndataConfig(61)
                EditConfig_13.CValue = IndataConfig(62)
                EditConfig_14.CValue = IndataConfig(63)
                EditConfig_8.CValue = IndataConfig(75)
                CheckBox2.Checked = IIf(IndataConfig(77) = 1, True, False)
                EditConfig_7.CValue = IndataConfig(78)
                ' This repeats the layout from CheckBox5_CheckedChanged, so width and enabled
                ' state are right even when Checked did not change and no event fired.
                ' EditConfig_12 stays enabled in both branches.
                If CheckBox5.Checked = True Then
                    GroupBox3.Location = New Point(3, 3)
                    GroupBox3.Width = 774
                    CheckBox5.Location = New Point(13, 11)
                    EditConfig_9.Enabled = False
                    EditConfig_10.Enabled = False
                    EditConfig_11.Enabled = False
                    EditConfig_13.Enabled = False
                    EditConfig_14.Enabled = False
                Else
                    GroupBox3.Location = New Point(3, 3)
                    GroupBox3.Width = 894
                    CheckBox5.Location = New Point(13, 11)
                    EditConfig_9.Enabled = True
                    EditConfig_10.Enabled = True
                    EditConfig_11.Enabled = True
                    EditConfig_13.Enabled = True
                    EditConfig_14.Enabled = True
                End If
            End If
        Catch ex As Exception
            ' On an exception the remaining assignments are skipped, so the controls can be left
            ' partly updated.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            IndataConfig(47) = EditConfig_1.CValue
            IndataConfig(48) = EditConfig_2.CValue
            IndataConfig(49) = EditConfig_3.CValue
            IndataConfig(50) = EditConfig_4.CValue
            IndataConfig(51) = EditConfig_5.CValue
            IndataConfig(52) = IIf(CheckBox1.Checked = True, 1, 0)
            ' This is written back as shown, with no scaling in either version branch. An
            ' old-version 300 that was displayed as 30 is stored as 30.
            IndataConfig(53) = EditConfig_6.CValue
            ' The condition matches ReadValue, so the same set of indices is read and written for
            ' a given version and link state.
            If version >= 20 Or ComData_Err Or Com_Err Then
                IndataConfig(72) = IIf(CheckBox5.Checked = True, 1, 0)
                IndataConfig(58) = EditConfig_9.CValue
                IndataConfig(59) = EditConfig_10.CValue
                IndataConfig(60) = EditConfig_11.CValue
                IndataConfig(61) = EditConfig_12.CValue
                IndataConfig(62) = EditConfig_13.CValue
                IndataConfig(63) = EditConfig_14.CValue
                IndataConfig(75) = EditConfig_8.CValue
                IndataConfig(77) = IIf(CheckBox2.Checked = True, 1, 0)
                IndataConfig(78) = EditConfig_7.CValue
            End If
        Catch ex As Exception
            ' Assignments before the failing one have already changed IndataConfig.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Public, and it always ends with ReadValue, so switching language from outside also refreshes
    ''' every field from the array.
    ''' </summary>
    Public Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "带载斜率"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "延时点"
            EditConfig_3.CName = "延时值"
            EditConfig_4.CName = "最小带载百分比"
            EditConfig_5.CName = "频率负载反馈百分比"
            CheckBox1.Text = "平均差频"
            GroupBox2.Text = "其它"
            EditConfig_6.CName = "功率调节限制"
            GroupBox3.Text = "调速"
            CheckBox5.Text = "电位器使能"
            GroupBox4.Text = "卸载失败"
            CheckBox2.Text = "卸载失败分闸使能"
            EditConfig_9.CName = "最小脉冲Tn"
            EditConfig_10.CName = "周期倍率Tp"
            EditConfig_11.CName = "有功范围Xp"
            EditConfig_12.CName = "频率范围Xf"
            EditConfig_13.CName = "有功死区Δp"
            EditConfig_14.CName = "频率死区Δf"
            EditConfig_7.CName = "延时值"
            EditConfig_8.CName = "调速增益"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button7.Text = "设置"
            ' In both languages Label8 advises multiplying the power regulation limit by 10 for
            ' configurations older than V2.0. This matches the scale-1 path in ReadValue.
            Label8.Text = "如果加载的是V2.0以下的配置请将设置功率调节限制时扩大10倍."
        Else
            GroupBox1.Text = "Load Ramp Rate"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Point"
            EditConfig_3.CName = "Delay"
            EditConfig_4.CName = "Load Parallel Ramp Minimum"
            EditConfig_5.CName = "Frequency Load Feedback(%)"
            CheckBox1.Text = "Set Value"
            GroupBox2.Text = "Other"
            EditConfig_6.CName = "Power Regulation Limitation"
            GroupBox3.Text = "Adjust Speed"
            CheckBox5.Text = "Potentiometer Enable"
            GroupBox4.Text = "Uninstall Fail"
            CheckBox2.Text = "Uninstall Fail Opening Enable"
            EditConfig_9.CName = "Min Pulse Tn"
            EditConfig_10.CName = "Periodic Multiplier Tp"
            EditConfig_11.CName = "Power Range Xp"
            EditConfig_12.CName = "Frequency Range Xf"
            EditConfig_13.CName = "Meritorious Dead Zone Δp"
            EditConfig_14.CName = "Frequency Dead Zone Δf"
            EditConfig_7.CName = "Delay"
            EditConfig_8.CName = "Gain"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button7.Text = "Set"
            Label8.Text = "When the Load configuration below version 2.0, please set the Power Regulation Limitation bigger 10 times;"
        End If
        Call ReadValue()
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Checking the box hides the seven live-value labels and the seven Set buttons. It also
        ' narrows GroupBox3 from 894 to 774 and disables every speed field except EditConfig_12.
        If CheckBox5.Checked = True Then
            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            Label7.Visible = False
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            GroupBox3.Location = New Point(3, 3)
            GroupBox3.Width = 774
            CheckBox5.Location = New Point(13, 11)
            EditConfig_9.Enabled = False
            EditConfig_10.Enabled = False
            EditConfig_11.Enabled = False
            EditConfig_13.Enabled = False
            EditConfig_14.Enabled = False
        Else
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Button4.Visible = True
            Button5.Visible = True
            Button6.Visible = True
            Button7.Visible = True
            GroupBox3.Location = New Point(3, 3)
            GroupBox3.Width = 894
            CheckBox5.Location = New Point(13, 11)
            EditConfig_9.Enabled = True
            EditConfig_10.Enabled = True
            EditConfig_11.Enabled = True
            EditConfig_13.Enabled = True
            EditConfig_14.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A fresh one-element buffer is made on each click, so it holds only this value. The code
        ' assigned to WriteJZDataConfig selects the target. Buttons 1 to 6 use 1311 to 1316 for
        ' EditConfig_9 to EditConfig_14, and Button7 uses 1328.
        JZDataBuf = New UShort(0) {}
        ' CValue is converted to UShort on assignment, so a value outside 0 to 65535 or with a
        ' fraction would be converted or fail here.
        JZDataBuf(0) = EditConfig_9.CValue
        ComCmd.WriteJZDataConfig = 1311
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_10.CValue
        ComCmd.WriteJZDataConfig = 1312
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_11.CValue
        ComCmd.WriteJZDataConfig = 1313
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_12.CValue
        ComCmd.WriteJZDataConfig = 1314
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_13.CValue
        ComCmd.WriteJZDataConfig = 1315
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_14.CValue
        ComCmd.WriteJZDataConfig = 1316
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        JZDataBuf = New UShort(0) {}
        JZDataBuf(0) = EditConfig_8.CValue
        ComCmd.WriteJZDataConfig = 1328
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Without a link, all seven labels show 0 instead of whatever the array last held.
        If ComData_Err Or Com_Err Then
            Label1.Text = "0"
            Label2.Text = "0"
            Label3.Text = "0"
            Label4.Text = "0"
            Label5.Text = "0"
            Label6.Text = "0"
            Label7.Text = "0"
        Else
            Label1.Text = IndataConfig(58)
            Label2.Text = IndataConfig(59)
            Label3.Text = IndataConfig(60)
            ' Indices 61 and 63 are shown in tenths with one decimal place. A stored 125 appears
            ' as 12.5, while the other labels show the raw integer.
            Label4.Text = Format(IndataConfig(61) / 10, "0.0")
            Label5.Text = IndataConfig(62)
            Label6.Text = Format(IndataConfig(63) / 10, "0.0")
            Label7.Text = IndataConfig(75)
        End If
    End Sub

End Class
