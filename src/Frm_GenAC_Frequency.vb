''' <summary>
''' Provides the settings form for generator over-frequency and under-frequency warnings, and maps
''' two check boxes and six edit controls onto slots 15 to 22 of the shared IndataConfig array. On
''' load it sets the labels for the current language and then fills the controls from IndataConfig.
''' Later toggles of the form's Enabled state read or write depending on ReadWriteFlag. Closing the
''' form writes the controls back unless ComCmd.RConfig is True. Each check box enables or disables
''' its own panel, and four edit controls show their value with a percent sign.
''' </summary>
Public Class Frm_GenAC_Frequency

    ''' <summary>
    ''' ReadWriteFlag decides the direction each time Enabled changes. True reloads the controls
    ''' from IndataConfig, and False copies the controls into IndataConfig.
    ''' </summary>
    Private Sub Frm_GenAC_Frequency_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenAC_Frequency_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When ComCmd.RConfig is True the close leaves IndataConfig untouched, so edits made on
        ' the form are not stored.
        If ComCmd.RConfig = False Then
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenAC_Frequency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Labels are applied before values are read. Setting a check box in ReadValue raises
        ' CheckedChanged, which sets the matching panel's Enabled state.
        Linguister()
        ReadValue()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''                      读取设定值                 ''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ReadValue()
        ' Slot 15 is the over-frequency flag and slots 16 to 18 are its three values. Slot 19 is
        ' the under-frequency flag and slots 20 to 22 are its values. A flag reads as checked only
        ' when it equals 1, so 2 leaves the box unchecked. If an assignment throws, the controls
        ' after it keep their old values and a message is shown.
        Try
            CheckBox1.Checked = IIf(IndataConfig(15) = 1, True, False)
            EditConfig_1.CValue = IndataConfig(16)
            EditConfig_2.CValue = IndataConfig(17)
            EditConfig_3.CValue = IndataConfig(18)
            CheckBox2.Checked = IIf(IndataConfig(19) = 1, True, False)
            EditConfig_4.CValue = IndataConfig(20)
            EditConfig_5.CValue = IndataConfig(21)
            EditConfig_6.CValue = IndataConfig(22)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''                       设定参数                      ''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub WriteValue()
        Try
            ' Flags are stored as 1 or 0, the inverse of ReadValue, so a read followed by a write
            ' leaves these slots unchanged.
            IndataConfig(15) = IIf(CheckBox1.Checked = True, 1, 0)
            IndataConfig(16) = EditConfig_1.CValue
            IndataConfig(17) = EditConfig_2.CValue
            IndataConfig(18) = EditConfig_3.CValue
            IndataConfig(19) = IIf(CheckBox2.Checked = True, 1, 0)
            IndataConfig(20) = EditConfig_4.CValue
            IndataConfig(21) = EditConfig_5.CValue
            IndataConfig(22) = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Clearing the over-frequency box disables Panel3 and everything inside it.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' This does the same for the under-frequency box and Panel4.
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' The display text is the value with "%" appended, so a CValue of 105 shows as "105%".
        ' EditConfig_3 and EditConfig_6 have no such handler.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) + "%"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = CStr(EditConfig_2.CValue) + "%"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) + "%"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) + "%"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''                  软件语言设置函数                            ''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Linguister()
        ' Every setting of LanguageSoft other than 简体中文 gets the English labels.
        If LanguageSoft = Language.简体中文 Then

            GroupBox1.Text = "发电频率"
            '正频偏警告
            CheckBox1.Text = "过频警告"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            '负频偏警告
            CheckBox2.Text = "欠频警告"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

        Else

            GroupBox1.Text = "AC Generator Frequency"
            '正频偏警告
            CheckBox1.Text = "Over Frequency Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            '负频偏警告
            CheckBox2.Text = "Under Frequency Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

        End If

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

End Class
