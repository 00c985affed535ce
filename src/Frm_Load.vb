''' <summary>
''' The form copies load and power-protection settings between slots 25 to 40 of the shared
''' IndataConfig array and its EditConfig controls; slots 28, 37 and 38 are not used. On Load it
''' reads version from RealTimeData. It then calls Linguister, which sets the captions and then
''' fills the controls through ReadValue. The 20%, 80% and imbalance groups are shown only when
''' version is at least 20. A change of Enabled copies data in one direction, chosen by
''' ReadWriteFlag. Closing the form writes the controls back unless ComCmd.RConfig is set.
''' </summary>
Public Class Frm_Load

    ''' <summary>
    ''' Declared as Object, so each comparison with 20 is late-bound. It must be set before
    ''' ReadValue or WriteValue runs, which Load does before calling Linguister.
    ''' </summary>
    Dim version As Object
    ''' <summary>
    ''' The direction comes from the global ReadWriteFlag, not from whether the form was just
    ''' enabled or disabled.
    ''' </summary>
    Private Sub Frm_Load_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Load_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When RConfig is set, the array keeps its current contents and the control edits are
        ' dropped.
        If Not ComCmd.RConfig Then
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Load_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        version = RealTimeData(Monitor.控制器软件版本) '机型对象
        ' This runs before the error check, so the captions and the initial ReadValue still happen
        ' after a communication failure.
        Linguister()

        ' On error the three groups keep their designer visibility.
        If ComData_Err Or Com_Err Then Exit Sub

        ' For example, version 19 hides the three groups and version 20 shows them.
        If version >= 20 Then
            GroupBox3.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
        Else
            GroupBox3.Visible = False
            GroupBox5.Visible = False
            GroupBox7.Visible = False
        End If

    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = IndataConfig(25) '电流互感器变比
            EditConfig_2.CValue = IndataConfig(26) '额定满载电流
            EditConfig_3.CValue = IndataConfig(27) '额定功率

            EditConfig_4.CValue = IndataConfig(29) '逆功率阈值
            EditConfig_5.CValue = IndataConfig(30) '逆功率延时值

            EditConfig_6.CValue = IndataConfig(31) '低功率阈值
            EditConfig_7.CValue = IndataConfig(32) '低功率延时值

            ' On a communication error the extended slots are copied regardless of version,
            ' matching Load, which then leaves the groups' visibility unchanged.
            If version >= 20 Or ComData_Err Or Com_Err Then
                EditConfig_8.CValue = IndataConfig(33) '20%功率阈值
                EditConfig_9.CValue = IndataConfig(34) '20%功率延时值
                EditConfig_10.CValue = IndataConfig(35) '80%功率阈值
                EditConfig_11.CValue = IndataConfig(36) '80%功率延时值
                EditConfig_14.CValue = IndataConfig(39) '有功分配不平衡阈值
                EditConfig_15.CValue = IndataConfig(40) '有功分配不平衡延时值
            End If


        Catch ex As Exception
            ' Any failed conversion stops the remaining copies, and the assignments already made
            ' stay in place.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            IndataConfig(25) = EditConfig_1.CValue '电流互感器变比
            IndataConfig(26) = EditConfig_2.CValue '额定满载电流
            IndataConfig(27) = EditConfig_3.CValue '额定功率

            IndataConfig(29) = EditConfig_4.CValue '逆功率阈值
            IndataConfig(30) = EditConfig_5.CValue '逆功率延时值

            IndataConfig(31) = EditConfig_6.CValue '低功率阈值
            IndataConfig(32) = EditConfig_7.CValue '低功率延时值

            ' This uses the same condition as ReadValue, so both directions cover the same set of
            ' slots.
            If version >= 20 Or ComData_Err Or Com_Err Then
                IndataConfig(33) = EditConfig_8.CValue '20%功率阈值
                IndataConfig(34) = EditConfig_9.CValue '20%功率延时值
                IndataConfig(35) = EditConfig_10.CValue '80%功率阈值
                IndataConfig(36) = EditConfig_11.CValue '80%功率延时值
                IndataConfig(39) = EditConfig_14.CValue '有功分配不平衡阈值
                IndataConfig(40) = EditConfig_15.CValue '有功分配不平衡延时值
            End If

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than 简体中文 gets the English captions.
        If LanguageSoft = Define.Language.简体中文 Then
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

            GroupBox3.Text = "20%功率"
            EditConfig_8.CName = "阈值"
            EditConfig_9.CName = "延时值"

            GroupBox5.Text = "80%功率"
            EditConfig_10.CName = "阈值"
            EditConfig_11.CName = "延时值"

            GroupBox7.Text = "有功分配不平衡"
            EditConfig_14.CName = "阈值"
            EditConfig_15.CName = "延时值"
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

            GroupBox3.Text = "20% Power"
            EditConfig_8.CName = "SetVal(%)"
            EditConfig_9.CName = "Delay"

            GroupBox5.Text = "80% Power"
            EditConfig_10.CName = "SetVal(%)"
            EditConfig_11.CName = "Delay"

            GroupBox7.Text = "Meritorious Out-off-balance"
            EditConfig_14.CName = "SetVal(%)"
            EditConfig_15.CName = "Delay"
        End If

        ' Reloading the values after the captions lets Linguister serve as a full refresh when the
        ' language changes.
        ReadValue()
    End Sub
End Class
