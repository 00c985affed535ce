''' <summary>
''' Settings form for mains-frequency over- and under-frequency warnings. On load it sets captions
''' for the selected language and then reads values. Toggling Enabled reads or writes depending on
''' ReadWriteFlag, and closing writes unless ComCmd.RConfig is set. Each checkbox enables its panel
''' of threshold fields. Every threshold edit shows its percentage together with the equivalent
''' frequency derived from the rated-frequency field, so changing the rated value refreshes all four
''' displays.
''' </summary>
Public Class Frm_Mains_Frequency

    '刷新
    Private Sub Frm_Mains_Frequency_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag True pulls values into the form; False pushes the form's values out.
        ' Either way it runs on both enabling and disabling.
        If ReadWriteFlag = True Then
            ReadValue()
        Else : WriteValue()
        End If
    End Sub

    '窗体关闭,同时发送数据
    Private Sub Frm_Mains_Frequency_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Values are sent on close only when ComCmd.RConfig is False.
        If Not ComCmd.RConfig Then WriteValue()
    End Sub

    '窗体加载
    Private Sub Frm_Mains_Frequency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before reading so the fields are already labelled when values arrive.
        Call Linguister()
        ReadValue()
    End Sub

    '****************************************************************
    '读写单片机的值
    '****************************************************************

    '读取单片机的值
    Private Sub ReadValue()
        Try
            Exit Sub
        Catch ex As Exception
            ' Any exception is shown in a message box prefixed with the form title rather than
            ' passed back to the calling event handler.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '写入单片机的值
    Private Sub WriteValue()
        Try
            Exit Sub
        Catch ex As Exception
            ' Failures are reported the same way as in ReadValue, tagged with the form title.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '****************************************************************
    '程序的动作
    '****************************************************************

    'Panel的动作
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables the whole over-frequency panel, so its threshold, return and delay
        ' fields cannot be edited.
        Panel3.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    'Edit的动作
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' The display is percent × rated ÷ 10 ÷ 100 Hz. For example, 110 with rated 500 gives
        ' 55000/1000 = 55, shown as "110%(55Hz)". The format "0.#" keeps at most one decimal.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & Format((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub
    ''' <summary>
    ''' Each percentage display depends on the rated value, so all four are recomputed here.
    ''' EditConfig_3 and EditConfig_6 are delays and have no Hz display.
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & Format((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"

        EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    '*****************************************************************
    '多国语言切换
    '*****************************************************************
    Private Sub Linguister()
        ' Only simplified Chinese gets Chinese captions; any other LanguageSoft value falls back
        ' to English.
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "市电电源频率"

            EditConfig_7.CName = "额定频率"
            CheckBox1.Text = "过频警告"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox2.Text = "欠频警告"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
        Else
            GroupBox1.Text = "Mains Supply Frequency"

            EditConfig_7.CName = "Rated Frequency"
            CheckBox1.Text = "Over Freq Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            CheckBox2.Text = "Under Freq Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
        End If
    End Sub

End Class
