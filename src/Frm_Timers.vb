''' <summary>
''' Shows one timer setting, element 0 of the shared IndataConfig array, in an EditConfig_1 control.
''' On load, labels are set and the value is read. When Enabled changes, ReadWriteFlag decides
''' between reading and writing, and closing writes unless ComCmd.RConfig is True.
''' </summary>
Public Class Frm_Timers
    Private Sub Frm_Timers_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' True reloads the control from the array; False stores the control's value back into it.
        If (ReadWriteFlag = True) Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Timers_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If (ComCmd.RConfig = False) Then
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Timers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = IndataConfig(0)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' CUShort throws for values it cannot convert or outside 0 to 65535, such as 70000, so
            ' the catch shows a message and IndataConfig(0) keeps its old value.
            IndataConfig(0) = CUShort(EditConfig_1.CValue)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''==============================================================================
    ''函数名称:Linguister()
    ''功　　能:将窗体内文字转化成特定语言
    '' ============================================================================= 	 	
    Private Sub Linguister()
        ' Any language other than 简体中文 gets English labels.
        If (LanguageSoft = Language.简体中文) Then
            GroupBox1.Text = "定时器"
            EditConfig_1.CName = "分闸脉冲输出"
        Else
            GroupBox1.Text = "Timers"
            EditConfig_1.CName = "Open Pulse Output"
        End If

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
