' The form edits load-ramp, speed and voltage settings held in the shared IndataConfig array,
' using slots 47 to 78. ReadValue copies those slots into the EditConfig controls and check boxes,
' and WriteValue copies them back using the same slot-to-control pairs. Load sets the captions
' through Linguister, which ends by calling ReadValue, then starts Timer1 so the read-only labels
' are refreshed from the same array on every tick. Each Set button puts one integer into a fresh
' one-element JZDataBuf and then assigns a target number to ComCmd.WriteJZDataConfig, always in
' that order.
Imports HLS300.Define
Public Class Frm_Load300A

    ''' <summary>
    ''' The direction of the transfer follows ReadWriteFlag at the moment Enabled changes. When the
    ''' flag is True, the controls are reloaded from IndataConfig. When it is False, the control
    ''' values are stored into IndataConfig. The handler runs on both enabling and disabling, so
    ''' each toggle triggers one transfer.
    ''' </summary>
    Private Sub Frm_Load300A_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing saves the edits only when ComCmd.RConfig is False. It then undoes both settings made
    ''' in Load: Timer1 is stopped and FrmMain.Read1300 is cleared.
    ''' </summary>
    Private Sub Frm_Load300A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '窗体关闭时写入数据
        If ComCmd.RConfig = False Then
            WriteValue()
        End If
        '关闭定时器
        Timer1.Enabled = False
        FrmMain.Read1300 = False
    End Sub

    Private Sub Frm_Load300A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister runs before the timer is enabled and itself finishes with ReadValue, so
        ' captions and values are in place before the first tick.
        Linguister()
        GroupBox3.Visible = True
        GroupBox4.Visible = True
        Timer1.Enabled = True
        FrmMain.Read1300 = True
    End Sub

    '读取数值
    Private Sub ReadValue()


        Try
            ' The slots do not follow the control numbering; for example, EditConfig_7 uses slot
            ' 78 and EditConfig_15 uses slot 76. WriteValue uses the identical pairs, so any
            ' change here must be made there too.
            EditConfig_1.CValue = IndataConfig(47)
            EditConfig_2.CValue = IndataConfig(48)
            EditConfig_3.CValue = IndataConfig(49)

            EditConfig_4.CValue = IndataConfig(50)

            EditConfig_5.CValue = IndataConfig(51)
            ' Flags are stored as integers. Only the value 1 ticks the box, and any other stored
            ' value clears it.
            CheckBox1.Checked = IIf(IndataConfig(52) = 1, True, 0)

            ' These display settings are reapplied on every read, before the value is assigned.
            ' CNumPoint 1 matches the 0.1 increment, and CTrackMax 500 is ten times the 50.0 upper
            ' bound shown in CRange.
            EditConfig_6.CNTScale = 10
            EditConfig_6.CNumIncrement = 0.1
            EditConfig_6.CNumPoint = 1
            EditConfig_6.CTrackMax = 500
            EditConfig_6.CRange = "(0-50.0)%"
            EditConfig_6.CValue = IndataConfig(53)

            ' Assigning Checked raises CheckedChanged only when the state actually changes, so the
            ' layout set here may not yet match the box.
            CheckBox5.Checked = IIf(IndataConfig(72) = 1, True, 0)
            EditConfig_9.CValue = IndataConfig(58)
            EditConfig_10.CValue = IndataConfig(59)
            EditConfig_11.CValue = IndataConfig(60)
            EditConfig_12.CValue = IndataConfig(61)
            EditConfig_13.CValue = IndataConfig(62)
            EditConfig_14.CValue = IndataConfig(63)

            CheckBox2.Checked = IIf(IndataConfig(77) = 1, True, 0)
            EditConfig_7.CValue = IndataConfig(78)
            EditConfig_8.CValue = IndataConfig(75)

            EditConfig_22.CValue = IndataConfig(56)
            CheckBox4.Checked = IIf(IndataConfig(57) = 1, True, 0)

            CheckBox3.Checked = IIf(IndataConfig(70) = 1, True, 0)

            EditConfig_23.CValue = IndataConfig(71)

            EditConfig_21.CValue = IndataConfig(64)
            EditConfig_20.CValue = IndataConfig(65)
            EditConfig_19.CValue = IndataConfig(66)
            EditConfig_18.CValue = IndataConfig(67)
            EditConfig_17.CValue = IndataConfig(68)
            EditConfig_16.CValue = IndataConfig(69)
            EditConfig_15.CValue = IndataConfig(76)

            ' The layout is restored to the full width of 894, the width used when the Set buttons
            ' are visible, and then set by CheckBox5 as CheckedChanged sets it.
            GroupBox3.Location = New System.Drawing.Point(70, 460)
            GroupBox3.Width = 894
            CheckBox5.Location = New System.Drawing.Point(13, 11)

            GroupBox5.Location = New System.Drawing.Point(70, 750)
            GroupBox5.Width = 894
            CheckBox3.Location = New System.Drawing.Point(13, 11)


            ' All speed labels and Set buttons are shown first; the CheckBox5 handler called below
            ' hides them again if the potentiometer box is ticked.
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

            GroupBox3.Location = New System.Drawing.Point(70, 460)
            GroupBox3.Width = 894
            CheckBox5.Location = New System.Drawing.Point(13, 11)
            ' The handler is called directly because CheckedChanged does not fire when CheckBox5
            ' keeps its previous state. Without this call, the controls just made visible would
            ' stay visible under a ticked box.
            CheckBox5_CheckedChanged(CheckBox5, EventArgs.Empty)

        Catch ex As Exception
            ' Any exception, such as an index outside IndataConfig, leaves the controls filled up
            ' to the failing line. A message is shown instead of the exception being passed on.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '写入数值
    Private Sub WriteValue()
        Try

            ' Slot-for-slot mirror of ReadValue. Check boxes are written as 1 or 0, which
            ' ReadValue reads back as ticked or cleared.
            IndataConfig(47) = EditConfig_1.CValue
            IndataConfig(48) = EditConfig_2.CValue
            IndataConfig(49) = EditConfig_3.CValue
            IndataConfig(50) = EditConfig_4.CValue
            IndataConfig(51) = EditConfig_5.CValue
            IndataConfig(52) = IIf(CheckBox1.Checked = True, 1, 0)
            IndataConfig(53) = EditConfig_6.CValue

            IndataConfig(72) = IIf(CheckBox5.Checked = True, 1, 0)
            IndataConfig(58) = EditConfig_9.CValue
            IndataConfig(59) = EditConfig_10.CValue
            IndataConfig(60) = EditConfig_11.CValue
            IndataConfig(61) = EditConfig_12.CValue
            IndataConfig(62) = EditConfig_13.CValue
            IndataConfig(63) = EditConfig_14.CValue

            IndataConfig(77) = IIf(CheckBox2.Checked = True, 1, 0)
            IndataConfig(78) = EditConfig_7.CValue
            IndataConfig(75) = EditConfig_8.CValue
            IndataConfig(56) = EditConfig_22.CValue
            IndataConfig(57) = IIf(CheckBox4.Checked = True, 1, 0)

            IndataConfig(70) = IIf(CheckBox3.Checked = True, 1, 0)
            IndataConfig(71) = EditConfig_23.CValue
            IndataConfig(64) = EditConfig_21.CValue
            IndataConfig(65) = EditConfig_20.CValue
            IndataConfig(66) = EditConfig_19.CValue
            IndataConfig(67) = EditConfig_18.CValue
            IndataConfig(68) = EditConfig_17.CValue
            IndataConfig(69) = EditConfig_16.CValue
            IndataConfig(76) = EditConfig_15.CValue

        Catch ex As Exception
            ' A failure here leaves IndataConfig partly updated, holding new values up to the
            ' failing slot and old values after it.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '语言切换
    Public Sub Linguister()
        ' Only Define.Language.简体中文 selects the Chinese captions; every other LanguageSoft value
        ' falls through to the English branch.
        If Define.LanguageSoft = Define.Language.简体中文 Then
            GroupBox1.Text = "带载斜率"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "延时点"
            EditConfig_3.CName = "延时值"

            EditConfig_4.CName = "最小带载百分比"

            EditConfig_5.CName = "频率负载反馈百分比"

            CheckBox1.Text = "平均差频"
            GroupBox2.Text = "其它"
            EditConfig_6.CName = "有功功率调节限制"

            GroupBox3.Text = "调速"
            CheckBox5.Text = "电位器使能"
            GroupBox4.Text = "卸载失败"

            CheckBox2.Text = "卸载失败分闸使能"
            EditConfig_9.CName = "最小脉冲Tn"
            EditConfig_10.CName = "周期T"
            EditConfig_11.CName = "有功范围Xp"
            EditConfig_12.CName = "频率范围Xf"
            EditConfig_13.CName = "有功死区Δp"
            EditConfig_14.CName = "频率死区Δf"
            EditConfig_7.CName = "延时值"
            EditConfig_8.CName = "调频增益"

            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button7.Text = "设置"
            Button8.Text = "设置"

            CheckBox4.Text = "平均压差"

            EditConfig_22.CName = "电压负载反馈百分比"

            EditConfig_23.CName = "无功功率调节限制"
            GroupBox5.Text = "调压"


            CheckBox3.Text = "调压输出"

            EditConfig_21.CName = "最小脉冲Tn"
            EditConfig_20.CName = "周期T"
            EditConfig_19.CName = "无功范围Xq"
            EditConfig_18.CName = "电压范围Xu"
            EditConfig_17.CName = "无功死区Δq"
            EditConfig_16.CName = "电压死区Δu"
            EditConfig_15.CName = "调压增益"

            Button9.Text = "设置"
            Button10.Text = "设置"
            Button11.Text = "设置"
            Button12.Text = "设置"
            Button13.Text = "设置"
            Button14.Text = "设置"

        Else
            ' Both branches set the same controls, so a caption added to one branch must also be
            ' added to the other.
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
            EditConfig_10.CName = "Periodic T"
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
            Button8.Text = "Set"

            CheckBox4.Text = "Average Pressure"

            EditConfig_22.CName = "Voltage Load Percentage"


            EditConfig_23.CName = "Reactive Power Adjust"
            GroupBox5.Text = "Adjust Pressure"


            CheckBox3.Text = "Voltage Regulation"

            EditConfig_21.CName = "Min Pulse Tn"
            EditConfig_20.CName = "Periodic T"
            EditConfig_19.CName = "Reactive Range Xq"
            EditConfig_18.CName = "Voltage Range Xu"
            EditConfig_17.CName = "Reactive Dead Zone Δq"
            EditConfig_16.CName = "Voltage Dead Zone Δu"
            EditConfig_15.CName = "Regulating Gain"

            Button9.Text = "Set"
            Button10.Text = "Set"
            Button11.Text = "Set"
            Button12.Text = "Set"
            Button13.Text = "Set"
            Button14.Text = "Set"

        End If

        ' Every language switch reloads the values from IndataConfig, so edits not yet written
        ' back are replaced.
        ReadValue()

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' A ticked box hides the seven speed readout labels and their Set buttons, and narrows
        ' GroupBox3 from 894 to 774, which is 120 pixels less. An unticked box restores them. The
        ' location of GroupBox3 and of CheckBox5 is the same in both branches.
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
            GroupBox3.Location = New System.Drawing.Point(70, 460)
            GroupBox3.Width = 774
            CheckBox5.Location = New System.Drawing.Point(13, 11)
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
            GroupBox3.Location = New System.Drawing.Point(70, 460)
            GroupBox3.Width = 894
            CheckBox5.Location = New System.Drawing.Point(13, 11)
        End If
    End Sub

    '下发最小脉冲Tn
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ReDim without Preserve replaces JZDataBuf with a new one-element array, so nothing from
        ' an earlier send survives. CInt rounds halves to the even integer, so 2.5 becomes 2 and
        ' 3.5 becomes 4.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_9.CValue)
        ' The speed values go to registers 1311 to 1316 and 1328, and the voltage values to 1317
        ' to 1322 and 1329.
        ComCmd.WriteJZDataConfig = 1311
    End Sub

    ''' <summary>
    ''' Same pattern as Button1: one value is buffered, then the target number is assigned.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_10.CValue)
        ComCmd.WriteJZDataConfig = 1312
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_11.CValue)
        ComCmd.WriteJZDataConfig = 1313
    End Sub

    ''' <summary>
    ''' The value is sent as the control holds it. The tick handler shows this slot divided by 10,
    ''' so a stored 35 appears as 3.5 in Label4.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_12.CValue)
        ComCmd.WriteJZDataConfig = 1314
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_13.CValue)
        ComCmd.WriteJZDataConfig = 1315
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_14.CValue)
        ComCmd.WriteJZDataConfig = 1316
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ReDim JZDataBuf(0)
        ' EditConfig_8 reads and writes slot 75, the same slot shown in Label7, which sits beside
        ' this button.
        JZDataBuf(0) = CInt(EditConfig_8.CValue)
        ' The frequency gain is the seventh speed value and goes to 1328 rather than 1317, which
        ' belongs to Button14.
        ComCmd.WriteJZDataConfig = 1328
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' If either error flag is set, all fourteen labels show 0 instead of the array contents,
        ' which may be out of date.
        If ComData_Err = True Or Com_Err = True Then
            Label1.Text = "0"
            Label2.Text = "0"
            Label3.Text = "0"
            Label4.Text = "0"
            Label5.Text = "0"
            Label6.Text = "0"
            Label7.Text = "0"
            Label14.Text = "0"
            Label13.Text = "0"
            Label12.Text = "0"
            Label11.Text = "0"
            Label10.Text = "0"
            Label9.Text = "0"
            Label8.Text = "0"

        Else
            ' The labels read IndataConfig rather than the edit controls, so they show the array
            ' contents independently of unsaved edits.
            Label1.Text = CStr(IndataConfig(58))
            ' Slot 59 is divided by 100 and shown with two decimals, so a stored 250 appears as
            ' 2.50. Slots 61 and 63 are divided by 10 with one decimal.
            Label2.Text = Format((IndataConfig(59)) / 100, "0.00")
            Label3.Text = CStr(IndataConfig(60))
            Label4.Text = Format((IndataConfig(61)) / 10, "0.0")
            Label5.Text = CStr(IndataConfig(62))
            Label6.Text = Format((IndataConfig(63)) / 10, "0.0")
            Label7.Text = CStr(IndataConfig(75))


            ' The voltage labels run in reverse order, with Label14 for slot 64 down to Label8 for
            ' slot 76, matching the reversed button order. Slot 65 is scaled by 100 and slot 69 by
            ' 10; the others are shown raw.
            Label14.Text = CStr(IndataConfig(64))
            Label13.Text = Format((IndataConfig(65)) / 100, "0.00")
            Label12.Text = CStr(IndataConfig(66))
            Label11.Text = CStr(IndataConfig(67))
            Label10.Text = CStr(IndataConfig(68))
            Label9.Text = Format((IndataConfig(69)) / 10, "0.0")
            Label8.Text = CStr(IndataConfig(76))
        End If
    End Sub

    ''' <summary>
    ''' The voltage buttons are numbered in reverse: Button14 sends EditConfig_21 to 1317, and
    ''' Button9 sends EditConfig_16 to 1322.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ReDim JZDataBuf(0)
        ' EditConfig_21 holds slot 64, the first voltage value, shown in Label14.
        JZDataBuf(0) = CInt(EditConfig_21.CValue)
        ComCmd.WriteJZDataConfig = 1317
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_20.CValue)
        ComCmd.WriteJZDataConfig = 1318
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_19.CValue)
        ' EditConfig_19 holds slot 66, which Label12 shows raw.
        ComCmd.WriteJZDataConfig = 1319
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_18.CValue)
        ComCmd.WriteJZDataConfig = 1320
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_17.CValue)
        ComCmd.WriteJZDataConfig = 1321
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CInt(EditConfig_16.CValue)
        ' This is the last of the six voltage values; the voltage gain is sent separately by
        ' Button8.
        ComCmd.WriteJZDataConfig = 1322
    End Sub

    '下发调压增益
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ReDim JZDataBuf(0)
        ' EditConfig_15 holds slot 76, the value shown in Label8.
        JZDataBuf(0) = CInt(EditConfig_15.CValue)
        ' The voltage gain goes to 1329, after the speed gain's 1328.
        ComCmd.WriteJZDataConfig = 1329
    End Sub

 
End Class
