''' <summary>
''' Edits the DC generator's over-frequency and under-frequency warnings, each with a threshold, a
''' return value and a delay. EditConfig_7 holds the rated frequency, which is the base for the four
''' percentage fields; their displayed text adds the matching Hz value and is redrawn whenever a
''' percentage or the rated value changes. Each warning's checkbox enables Panel3 or Panel4. Loading
''' sets captions for the current language, and every toggle of the form's Enabled state calls
''' ReadValue or WriteValue according to Define.ReadWriteFlag.
''' </summary>
Public Class Frm_GenDC_Frequency
    ''' <summary>
    ''' This runs on both enabling and disabling, so each toggle triggers one read or one write. The
    ''' choice comes only from the shared Define.ReadWriteFlag, not from the new Enabled value.
    ''' </summary>
    Private Sub Frm_GenDC_Frequency_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenDC_Frequency_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Frm_GenDC_Frequency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
    End Sub

    Private Sub ReadValue()
        Try

        Catch ex As Exception
            ' Any exception is shown in a message box naming the form and then swallowed, so the
            ' Enabled change still completes.
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try


        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables Panel3 and all its child controls, so they cannot be edited while
        ' the over-frequency warning is off.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Shows the percentage with the frequency it stands for: CValue × rated ÷ 10 ÷ 100, with
        ' at most one decimal. With CValue 110 and EditConfig_7 at 500, 110×500/1000 gives
        ' "110%(55Hz)", and 105 gives "105%(52.5Hz)".
        EditConfig_1.CView = EditConfig_1.CValue & "%" & "(" & Format(EditConfig_1.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%" & "(" & Format(EditConfig_2.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & Format(EditConfig_4.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & Format(EditConfig_5.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    ''' <summary>
    ''' All four percentage labels depend on the rated value, so a change here redraws them all.
    ''' EditConfig_3 and EditConfig_6 are delays with no Hz conversion, so they are left as they
    ''' are.
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_1.CView = EditConfig_1.CValue & "%" & "(" & Format(EditConfig_1.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
        EditConfig_2.CView = EditConfig_2.CValue & "%" & "(" & Format(EditConfig_2.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & Format(EditConfig_4.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & Format(EditConfig_5.CValue * EditConfig_7.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub

    ''' <summary>
    ''' Called once from Load. Each warning group reuses the same threshold, return and delay
    ''' captions under its own checkbox.
    ''' </summary>
    Private Sub Linguister()
        If Define.LanguageSoft = Define.Language.简体中文 Then
            GroupBox1.Text = "直流油机频率"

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
            GroupBox1.Text = "DC Generator Frequency"

            EditConfig_7.CName = "Rated Frequency"
            CheckBox1.Text = "Over Frequency Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            CheckBox2.Text = "Under Frequency Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

        End If
    End Sub


End Class
