''' <summary>
''' Edits mains voltage settings: a rated voltage, normal and abnormal delays, and over-voltage,
''' under-voltage and imbalance warnings, each with a threshold, return value and delay. On load,
''' the captions are set for the current language and then the values are read. Toggling the form's
''' Enabled state reads or writes depending on the shared Define.ReadWriteFlag. Closing writes
''' unless Define.ComCmd.RConfig is set. The over- and under-voltage threshold and return fields
''' show their percentage together with the voltage derived from the rated-voltage field.
''' </summary>
Public Class Frm_Mains_Volt

    ''' <summary>
    ''' Whenever Enabled flips either way, the shared flag picks the direction: True refreshes the
    ''' controls from stored values, False saves them.
    ''' </summary>
    Private Sub Frm_Mains_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Mains_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The write is skipped while RConfig is set.
        If Not Define.ComCmd.RConfig Then
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Mains_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before reading, so the labels are right for the first displayed values.
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
        Catch ex As Exception
            ' Any exception is shown as a message box titled with the form caption, and the form
            ' stays open.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables the over-voltage panel, so its fields can't be edited but keep their
        ' values.
        Panel3.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Multiplication runs before the integer division, so 110% of 230 gives 110*230 = 25300,
        ' then 25300\100 = 253, shown as "110%(253V)". A product that is not a multiple of 100 is
        ' truncated.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & EditConfig_1.CValue * EditConfig_10.CValue \ 100 & "V)"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_2.CValue * EditConfig_10.CValue \ 100 & "V)"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_4.CValue * EditConfig_10.CValue \ 100 & "V)"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_5.CValue * EditConfig_10.CValue \ 100 & "V)"
    End Sub
    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' Each percentage field depends on the rated voltage, so a rated-voltage change must
        ' redraw all four. The delay and imbalance fields carry no voltage and are left alone.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & EditConfig_1.CValue * EditConfig_10.CValue \ 100 & "V)"
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_2.CValue * EditConfig_10.CValue \ 100 & "V)"
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_4.CValue * EditConfig_10.CValue \ 100 & "V)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_5.CValue * EditConfig_10.CValue \ 100 & "V)"
    End Sub

    Private Sub Linguister()
        ' Simplified Chinese gets Chinese captions, and every other language falls back to
        ' English.
        If Define.LanguageSoft = Define.Language.简体中文 Then
            GroupBox1.Text = "市电电源电压"

            EditConfig_10.CName = "额定电压"
            EditConfig_12.CName = "正常延时"
            EditConfig_11.CName = "异常延时"

            CheckBox1.Text = "过压警告"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            ' The under-voltage section is labelled through its group box, and its fields always
            ' stay enabled.
            GroupBox3.Text = "欠压警告"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

            CheckBox3.Text = "电压不平衡警告"
            EditConfig_7.CName = "阈值"
            EditConfig_8.CName = "返回值"
            EditConfig_9.CName = "延时值"
        Else
            GroupBox1.Text = "Mains Voltage"

            EditConfig_10.CName = "Rated Voltage"
            EditConfig_12.CName = "Normal Delay"
            EditConfig_11.CName = "Abnormal Delay"

            CheckBox1.Text = "Over Voltage Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            GroupBox3.Text = "Under Voltage Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

            CheckBox3.Text = "Voltage Imbalance Warn"
            EditConfig_7.CName = "Set Value"
            EditConfig_8.CName = "Return"
            EditConfig_9.CName = "Delay"
        End If
    End Sub
End Class
