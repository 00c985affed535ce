''' <summary>
''' Asks the password before calibration values are written (Main_Work step 6). The password is the
''' module's own 口令 as last read from it; a right one gives OperatePower 1, a wrong one 2.
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ""
        If LanguageSoft = Language.简体中文 Then
            Text = "密码"
            Label1.Text = "请输入密码:"
            BtnCancel.Text = "取消"
        Else
            Text = "Password"
            Label1.Text = "Password:"
            BtnCancel.Text = "Cancel"
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If TextBox1.Text = CStr(ModConfig(PY_Module + Config_Module.口令)) Then
            OperatePower = 1
        Else
            OperatePower = 2
        End If
        Close()
    End Sub
End Class
