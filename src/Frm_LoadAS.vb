''' <summary>
''' Edits IndataConfig entries 47 through 55 through eight value editors and one check box. When
''' Enabled changes, the form reads the array into the controls if ReadWriteFlag is True and
''' otherwise writes the controls back. Closing the form writes back unless ComCmd.RConfig is True.
''' Loading sets captions by LanguageSoft and then reads the values.
''' </summary>
Public Class Frm_LoadAS

    ''' <summary>
    ''' The direction depends on ReadWriteFlag at the moment Enabled toggles, so the flag must be
    ''' set before Enabled changes.
    ''' </summary>
    Private Sub Frm_LoadAS_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (ReadWriteFlag = True) Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_LoadAS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If ComCmd.RConfig <> True Then
            WriteValue()
        End If
    End Sub
    Private Sub Frm_LoadAS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
    End Sub

    Private Sub ReadValue()
        Try
            ' Index 52 belongs to the check box, so editor 6 maps to 53; this mapping must match
            ' the one in WriteValue.
            Me.EditConfig_1.CValue = IndataConfig(47)
            Me.EditConfig_2.CValue = IndataConfig(48)
            Me.EditConfig_3.CValue = IndataConfig(49)
            Me.EditConfig_4.CValue = IndataConfig(50)
            Me.EditConfig_5.CValue = IndataConfig(51)
            Me.EditConfig_6.CValue = IndataConfig(53)
            Me.EditConfig_7.CValue = IndataConfig(54)
            Me.EditConfig_8.CValue = IndataConfig(55)
            ' Any value other than 1 leaves the box unchecked; IIf returns Object, so True or 0 is
            ' converted to Boolean.
            Me.CheckBox1.Checked = IIf(IndataConfig(52) = 1, True, 0)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' CUShort throws on values it cannot convert or outside 0 to 65535; the catch then
            ' skips the remaining writes, while earlier indices stay updated.
            IndataConfig(47) = CUShort(EditConfig_1.CValue)
            IndataConfig(48) = CUShort(EditConfig_2.CValue)
            IndataConfig(49) = CUShort(EditConfig_3.CValue)
            IndataConfig(50) = CUShort(EditConfig_4.CValue)
            IndataConfig(51) = CUShort(EditConfig_5.CValue)
            IndataConfig(52) = CUShort(IIf(Me.CheckBox1.Checked, 1, 0))
            IndataConfig(53) = CUShort(EditConfig_6.CValue)
            IndataConfig(54) = CUShort(EditConfig_7.CValue)
            IndataConfig(55) = CUShort(EditConfig_8.CValue)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        If (LanguageSoft = Define.Language.简体中文) Then
            Me.GroupBox1.Text = "带载斜率"
            Me.EditConfig_1.CName = "阈值"
            Me.EditConfig_2.CName = "延时点"
            Me.EditConfig_3.CName = "延时值"
            Me.EditConfig_4.CName = "最小带载百分比"
            Me.EditConfig_5.CName = "频率负载反馈百分比"
            Me.CheckBox1.Text = "平均差频"

            Me.GroupBox2.Text = "其它"
            Me.EditConfig_6.CName = "功率调节限制"
            Me.EditConfig_7.CName = "负载分配不平衡百分比"
            Me.EditConfig_8.CName = "负载分配不平衡延时"
        Else
            '英文
            Me.GroupBox1.Text = "Load Ramp Rate"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Point"
            Me.EditConfig_3.CName = "Delay"
            Me.EditConfig_4.CName = "Load Parallel Ramp Minimum"
            Me.EditConfig_5.CName = "Frequency Load Feedback(%)"
            Me.CheckBox1.Text = "Set Value"

            Me.GroupBox2.Text = "Other"
            Me.EditConfig_6.CName = "Power Regulation Limitation"
            Me.EditConfig_7.CName = "Imbalance Loading Ratio"
            Me.EditConfig_8.CName = "Imbalance Loading Delay"
        End If
        ' Runs after the captions are set, so the form shows the current values when it opens.
        ReadValue()

    End Sub
End Class
