''' <summary>
''' Keeps seven EditConfig controls in step with slots 25–27 and 29–32 of the shared IndataConfig
''' array, grouped as load, reverse-power and low-power settings. Load sets the captions for the
''' current language and then fills the controls. A change of Enabled copies values in either
''' direction, as chosen by ReadWriteFlag. Closing writes the values back unless ComCmd.RConfig is
''' True.
''' </summary>
Public Class Frm_LoadS

    ''' <summary>
    ''' This runs on both enabling and disabling, so each toggle copies values once.
    ''' </summary>
    Private Sub Frm_LoadS_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then   '读
            Call ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_LoadS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If ComCmd.RConfig = False Then
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_LoadS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Linguister()
    End Sub

    ''' <summary>
    ''' Any exception stops the copy at that point, leaving later controls unchanged, and shows a
    ''' message instead of passing the error on.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = IndataConfig(25)
            EditConfig_2.CValue = IndataConfig(26)
            EditConfig_3.CValue = IndataConfig(27)

            EditConfig_4.CValue = IndataConfig(29)
            EditConfig_5.CValue = IndataConfig(30)

            EditConfig_6.CValue = IndataConfig(31)
            EditConfig_7.CValue = IndataConfig(32)

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same control-to-index pairing as ReadValue, so a change to one mapping must be made
    ''' in both.
    ''' </summary>
    Private Sub WriteValue()
        Try
            IndataConfig(25) = EditConfig_1.CValue
            IndataConfig(26) = EditConfig_2.CValue
            IndataConfig(27) = EditConfig_3.CValue

            IndataConfig(29) = EditConfig_4.CValue
            IndataConfig(30) = EditConfig_5.CValue

            IndataConfig(31) = EditConfig_6.CValue
            IndataConfig(32) = EditConfig_7.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Ends by calling ReadValue, so re-running it reloads the controls from IndataConfig and drops
    ''' any edits not yet written back.
    ''' </summary>
    Public Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "负载"
            EditConfig_1.CName = "电流互感器变比"
            EditConfig_2.CName = "额定满载电流"
            EditConfig_3.CName = "额定功率"
            GroupBox4.Text = "逆功率"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "延时值"
            GroupBox2.Text = "低功率"
            EditConfig_6.CName = "阈值"
            EditConfig_7.CName = "延时值"
        Else
            GroupBox1.Text = "Load"
            EditConfig_1.CName = "CT(/5)"
            EditConfig_2.CName = "Rated Current(A)"
            EditConfig_3.CName = "Rated Power(kW)"
            GroupBox4.Text = "Reverse Power"
            EditConfig_4.CName = "SetVal(%)"
            EditConfig_5.CName = "Delay"
            GroupBox2.Text = "Low Power"
            EditConfig_6.CName = "SetVal(%)"
            EditConfig_7.CName = "Delay"
        End If
        Call ReadValue()
    End Sub

End Class
