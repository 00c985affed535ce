' Edits generator AC voltage settings held in the shared IndataConfig array: rated voltage, over-
' and under-voltage warnings, and PT primary and secondary voltages. On load, labels are set for
' the current language, and then ReadValue copies the array into the controls. Each time Enabled
' changes, ReadWriteFlag decides whether the controls are reloaded from the array or written back
' to it. Closing the form also writes back when ComCmd.RConfig is False. Percentage fields show
' their value in volts, computed from the rated voltage.
Option Strict On
Option Explicit On

Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class Frm_GenAC_Volt

#Region " Windows 窗体设计器生成的代码 "

    Private Sub Frm_GenAC_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Enabled toggling is used as the signal to synchronise, so each change runs exactly one
        ' direction of copy.
        If ReadWriteFlag = True Then 'true 为读   
            ReadValue()
        Else 'false 为写
            WriteValue()
        End If
    End Sub

    Private Sub Frm_GenAC_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writing on close means edits are kept without any explicit save, unless RConfig is set.
        If ComCmd.RConfig = False Then 'false 为写
            WriteValue()
        End If
    End Sub

#End Region
    
    'load 
    Private Sub Frm_GenAC_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels are applied before ReadValue, so that CheckBox2's handler can relabel
        ' EditConfig_5 afterwards.
        Linguister()
        ReadValue()
    End Sub
    
    Private Sub ReadValue()
        Try
            ' Rated voltage (slot 2) is loaded before the percentage fields, whose volt readouts
            ' are derived from it.
            EditConfig_10.CValue = IndataConfig(2)
            ' Flags are stored as 1 for on; any other value, including 0, leaves the box
            ' unchecked. Changing Checked fires the CheckedChanged handlers below, which enable
            ' the matching fields.
            CheckBox1.Checked = CBool(IIf(IndataConfig(7) = 1, True, False))
            EditConfig_1.CValue = IndataConfig(8)
            EditConfig_2.CValue = IndataConfig(9)
            EditConfig_3.CValue = IndataConfig(10)
            CheckBox2.Checked = CBool(IIf(IndataConfig(11) = 1, True, False))
            EditConfig_4.CValue = IndataConfig(12)
            EditConfig_5.CValue = IndataConfig(13)
            EditConfig_6.CValue = IndataConfig(14)
            CheckBox3.Checked = CBool(IIf(IndataConfig(4) = 1, True, False))
            EditConfig_7.CValue = IndataConfig(5)
            EditConfig_8.CValue = IndataConfig(6)

        Catch ex As Exception
            MsgBox(Text + " - " + "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    
    Private Sub WriteValue()
        Try
            
            ' CUShort throws OverflowException for values outside 0 to 65535. Slots assigned
            ' before the failing one keep their new values, because the Catch only reports the
            ' error.
            IndataConfig(2) = CUShort(EditConfig_10.CValue)
            ' This is the inverse of the ReadValue mapping: slot 7 holds over-voltage, slots 11 to
            ' 14 hold under-voltage, and slots 4 to 6 hold PT, each stored as 1 or 0.
            IndataConfig(7) = CUShort(IIf(CheckBox1.Checked, 1, 0))
            IndataConfig(8) = CUShort(EditConfig_1.CValue)
            IndataConfig(9) = CUShort(EditConfig_2.CValue)
            IndataConfig(10) = CUShort(EditConfig_3.CValue)
            IndataConfig(11) = CUShort(IIf(CheckBox2.Checked, 1, 0))
            IndataConfig(12) = CUShort(EditConfig_4.CValue)
            IndataConfig(13) = CUShort(EditConfig_5.CValue)
            IndataConfig(14) = CUShort(EditConfig_6.CValue)
            IndataConfig(4) = CUShort(IIf(CheckBox3.Checked, 1, 0))
            IndataConfig(5) = CUShort(EditConfig_7.CValue)
            IndataConfig(6) = CUShort(EditConfig_8.CValue)
            
        Catch ex As Exception
            MsgBox(Text + " - " + "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The whole of Panel3 follows the over-voltage checkbox, rather than individual fields.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox2.Checked
        EditConfig_6.Enabled = CheckBox2.Checked
        ' When the under-voltage warning is off, the EditConfig_5 field is labelled as loading
        ' voltage instead of return value.
        If CheckBox2.Checked Then
            If Define.LanguageSoft = Define.Language.简体中文 Then
                EditConfig_5.CName = "返回值"
            Else
                EditConfig_5.CName = "Return"
            End If
        Else
            If Define.LanguageSoft = Define.Language.简体中文 Then
                EditConfig_5.CName = "带载电压"
            Else
                EditConfig_5.CName = "Loading Voltage"
            End If
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Percentage of rated voltage, with integer division. For example, 110 and 230 give
        ' 110*230\100 = 25300\100 = 253, shown as "110%(253V)". The fraction of a volt is dropped.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%(" & CStr(EditConfig_1.CValue * EditConfig_10.CValue \ 100) & "V)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%(" & CStr(EditConfig_2.CValue * EditConfig_10.CValue \ 100) & "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CStr(EditConfig_4.CValue * EditConfig_10.CValue \ 100) & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & CStr(EditConfig_5.CValue * EditConfig_10.CValue \ 100) & "V)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' Each percentage readout depends on the rated voltage, so all four are recomputed.
        ' EditConfig_3 and EditConfig_6 (delays) and the PT fields are not percentages.
        EditConfig_1.CView = CStr(EditConfig_1.CValue) & "%(" & CStr(EditConfig_1.CValue * EditConfig_10.CValue \ 100) & "V)"
        EditConfig_2.CView = CStr(EditConfig_2.CValue) & "%(" & CStr(EditConfig_2.CValue * EditConfig_10.CValue \ 100) & "V)"
        EditConfig_4.CView = CStr(EditConfig_4.CValue) & "%(" & CStr(EditConfig_4.CValue * EditConfig_10.CValue \ 100) & "V)"
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & CStr(EditConfig_5.CValue * EditConfig_10.CValue \ 100) & "V)"
    End Sub

    Private Sub Linguister()
        ' Every language other than Simplified Chinese falls back to English.
        If Define.LanguageSoft = Define.Language.简体中文 Then
            GroupBox1.Text = "发电机电压"
            EditConfig_10.CName = "额定电压"
            CheckBox1.Text = "过压警告"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            CheckBox2.Text = "欠压警告"
            EditConfig_4.CName = "阈值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
            CheckBox3.Text = "电压互感器"
            EditConfig_7.CName = "初级电压"
            EditConfig_8.CName = "次级电压"
        Else
            GroupBox1.Text = "AC Generator Supply Voltage"
            EditConfig_10.CName = "Rated Voltage"
            CheckBox1.Text = "Over Voltage Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            CheckBox2.Text = "Under Voltage Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
            CheckBox3.Text = "PT Fitted"
            EditConfig_7.CName = "PT Primary"
            EditConfig_8.CName = "PT Secondart"
        End If
    End Sub

End Class
