''' <summary>
''' Alarm settings form for DC generator supply voltage, with a rated voltage, over- and
''' under-voltage thresholds, return values and delays. Whenever the form is enabled or disabled,
''' ReadWriteFlag decides whether values are read from a buffer into the controls or written from
''' the controls back to it. Value-change handlers redraw each threshold as a percentage plus the
''' voltage it means relative to EditConfig_10, and the checkboxes switch the matching inputs on or
''' off. Load applies Chinese or English labels.
''' </summary>
Public Class Frm_GenDC_Volt

    ''' <summary>
    ''' Toggling Enabled is the trigger for syncing with the buffer: True reads into the controls,
    ''' False writes out of them.
    ''' </summary>
    Private Sub Frm_GenDC_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenDC_Volt_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Frm_GenDC_Volt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
    End Sub

    ''' <summary>
    ''' 从缓冲区将数据读到控件上
    ''' </summary>
    Private Sub ReadValue()
        Try

        Catch ex As Exception
            ' Errors are shown in a message box naming this form rather than passed on to the
            ' EnabledChanged handler.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' 将控件数据写到缓冲区
    ''' </summary>
    Private Sub WriteValue()
        Try


        Catch ex As Exception
            ' Same handling as ReadValue: an exception ends in a message box, not a crash.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Clearing CheckBox1 disables every control inside Panel3 at once.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Unchecking disables EditConfig_4 and EditConfig_6, but EditConfig_5 stays usable and is
        ' relabelled as loading voltage, so its meaning depends on this box.
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_6.Enabled = CheckBox2.Checked
        If CheckBox2.Checked Then
            If LanguageSoft = Language.简体中文 Then
                EditConfig_5.CName = "返回值"
            Else
                EditConfig_5.CName = "Return"
            End If
        Else
            If LanguageSoft = Language.简体中文 Then
                EditConfig_5.CName = "带载电压"
            Else
                EditConfig_5.CName = "Loading Voltage"
            End If
        End If
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Integer division drops the fraction of a volt, e.g. 115 with a rated 48 gives 5520 \ 100
        ' = 55, shown as "115%(55V)".
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%(" & CStr((EditConfig_1.CValue * EditConfig_10.CValue) \ 100) & "V)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%(" & CStr((EditConfig_2.CValue * EditConfig_10.CValue) \ 100) & "V)"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CStr((EditConfig_4.CValue * EditConfig_10.CValue) \ 100) & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & CStr((EditConfig_5.CValue * EditConfig_10.CValue) \ 100) & "V)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' Every view derives its volts from EditConfig_10, so a new rated voltage must refresh all
        ' four. EditConfig_3 and EditConfig_6 are delays and carry no volt part.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%(" & CStr((EditConfig_1.CValue * EditConfig_10.CValue) \ 100) & "V)"
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%(" & CStr((EditConfig_2.CValue * EditConfig_10.CValue) \ 100) & "V)"
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CStr((EditConfig_4.CValue * EditConfig_10.CValue) \ 100) & "V)"
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & CStr((EditConfig_5.CValue * EditConfig_10.CValue) \ 100) & "V)"
    End Sub

    ''' <summary>
    ''' Labels EditConfig_5 "Return" whatever the state of CheckBox2. Only toggling CheckBox2 later
    ''' switches it to the loading-voltage label.
    ''' </summary>
    Private Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "直流油机电压"
            EditConfig_10.CName = "额定电压"
            EditConfig_12.CName = "正常延时"
            EditConfig_11.CName = "异常延时"
            CheckBox1.Text = "过压警告"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox2.Text = "欠压警告"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

        Else
            GroupBox1.Text = "DC Generator Supply Voltage"
            EditConfig_10.CName = "Rated Voltage"
            EditConfig_12.CName = "Normal Delay"
            EditConfig_11.CName = "Abnormal Delay"
            CheckBox1.Text = "Over Voltage Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            CheckBox2.Text = "Under Voltage Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
        End If
    End Sub
End Class
