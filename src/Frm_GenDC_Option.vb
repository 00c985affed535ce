''' <summary>
''' Generator option form whose captions are set once at load to Simplified Chinese or English, and
''' whose every change of Enabled state runs ReadValue or WriteValue according to ReadWriteFlag.
''' ReadWriteFlag must hold the wanted direction before Enabled is toggled.
''' </summary>
Public Class Frm_GenDC_Option

    Private Sub Frm_GenDC_Option_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The event fires on both enabling and disabling, so each toggle runs exactly one of the
        ' two routines.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenDC_Option_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed

    End Sub

    ''' <summary>
    ''' Captions are applied only here, so a later change of LanguageSoft leaves an open form's
    ''' labels unchanged.
    ''' </summary>
    Private Sub Frm_GenDC_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
    End Sub
    Private Sub ReadValue()
        Try
        Catch ex As Exception
            ' The message starts with the form's current caption, telling which form failed.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub Linguister()
        ' Any language other than Simplified Chinese falls back to the English captions.
        If LanguageSoft = Language.简体中文 Then
            ''中文 
            GroupBox1.Text = "直流油机选项"
            Label1.Text = "供电系统"
            EditConfig_3.CName = "开机延时"
            EditConfig_4.CName = "停机延时"
            EditConfig_5.CName = "建立时间"
            EditConfig_6.CName = "冷却时间"
            CheckBox2.Text = "缺相监测使能"
            CheckBox3.Text = "逆相序监测使能"

        Else
            ''英文
            GroupBox1.Text = "DC Generator"
            Label1.Text = "AC System"
            EditConfig_3.CName = "Start Delay"
            EditConfig_4.CName = "Stop Delay"
            EditConfig_5.CName = "Set Up Time"
            EditConfig_6.CName = "Cooling Time"
            CheckBox2.Text = "Loss of Phase Enable"
            CheckBox3.Text = "Phase Sequence Wrong Enable"

        End If
    End Sub

End Class
