''' <summary>
''' Drives communication with the module. Works sizes the shared buffers, loads the InitConfig
''' defaults into both configuration copies and sets up the serial line. Main_Cycle is a step
''' machine that advances WorkNum by one on each call. Step 2 polls status and real-time values on
''' every pass, while steps 3 to 6 act only on pending ComCmd requests to read or write the
''' configuration or the JZ data. Most failed transfers set WorkNum to 0, so the next call runs step
''' 1, which drops pending configuration requests.
''' </summary>
Module Main_Work
    Public Sub Works()
        ' ReDim to n - 1 gives n elements, so each buffer matches the count its read returns;
        ' BitData has upper bound 8, which gives nine elements.
        ReDim IndataConfig(PY_Total - 1)
        ReDim ModConfig(PY_Total - 1)
        ReDim BitData(8)
        ReDim RealTimeData(Monitor.总数 - 1)
        ReDim JZCSData(CompanyJZ.总数 - 1)
        Initvalue.IndataConfig_Init()
        ' Both copies start identical; CopyTo throws if InitConfig is longer than PY_Total.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        ' Only speed, data bits and stop bits are set here; port name and parity are left as they
        ' are.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.One

    End Sub
    Public Sub Main_Cycle()

        ' A full pass runs steps 2 to 6. The value 7 then falls to Case Else, which sets 1, so the
        ' next call runs step 2 again. Step 1 runs only when WorkNum was 0, as after a failure.
        WorkNum = WorkNum + 1

        '读模块每次读或写
        If ComCmd.WriteJZData > 0 And WorkNum > 1 Then WorkNum = 6
        If ComCmd.WriteJZDataConfig > 0 And WorkNum > 1 Then WorkNum = 6

        Select Case WorkNum
            Case 1
                ' Clearing these discards any configuration read or write requested before a
                ' failure.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RModeConfig = True
            Case 2
                ' Every read in this module passes 3 as the second argument, and every write
                ' passes 6; here, eight values from address 0 end up in BitData.
                If Not ReadWriteData(ModAddr, 3, 0, 8, 0) Then
                    WorkNum = 0
                    Exit Select
                Else
                    InData.CopyTo(BitData, 0)
                End If

                ' RealTimeData's firmware-version entry decides both the 1300 read below and the
                ' default override in step 3.
                If Not ReadWriteData(ModAddr, 3, Addr_Monitor, Monitor.总数, 0) Then
                    WorkNum = 0
                    Exit Select
                Else
                    InData.CopyTo(RealTimeData, 0)
                End If

                If ComCmd.RMonitorConfig Then
                    If Not ReadMonitorConfig(ModConfig) Then
                        WorkNum = 0
                        Exit Select
                    End If
                End If


                FrmMain.getModel()  'RealTimeData[57]=气象预警版本
                ' A failed read of the block at 1300 does not restart the cycle, and the previous
                ' values in IndataConfig stay. For HLS300 this block is read only when
                ' RealTimeData(Monitor.控制器软件版本) is 20 or more.
                If FrmMain.Read1300 And RealTimeData(Monitor.控制器软件版本) >= 20 And ModelType = Model.HLS300 Then
                    If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, Config_LoadAllocate.总数, 0) Then
                        ' InData offset k lands in IndataConfig(k + 47): offsets 11 to 16 go to 58
                        ' to 63, and 28 goes to 75.
                        IndataConfig(75) = InData(28)
                        IndataConfig(58) = InData(11)
                        IndataConfig(59) = InData(12)
                        IndataConfig(60) = InData(13)
                        IndataConfig(61) = InData(14)
                        IndataConfig(62) = InData(15)
                        IndataConfig(63) = InData(16)
                    End If
                ElseIf FrmMain.Read1300 And ModelType = Model.HLS300A Then '需要读1300 HLS300-A
                    ' Uses the same +47 mapping over a wider range: 11 to 22 go to 58 to 69, and
                    ' 28 and 29 go to 75 and 76. There is no firmware check for HLS300A.
                    If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, Config_LoadAllocate.总数, 0) Then
                        IndataConfig(75) = InData(28)
                        IndataConfig(76) = InData(29)
                        IndataConfig(58) = InData(11)
                        IndataConfig(59) = InData(12)
                        IndataConfig(60) = InData(13)
                        IndataConfig(61) = InData(14)
                        IndataConfig(62) = InData(15)
                        IndataConfig(63) = InData(16)
                        IndataConfig(64) = InData(17)
                        IndataConfig(65) = InData(18)
                        IndataConfig(66) = InData(19)
                        IndataConfig(67) = InData(20)
                        IndataConfig(68) = InData(21)
                        IndataConfig(69) = InData(22)
                    End If
                End If

                ' VB's And evaluates both sides, so this read is sent for every model, but its
                ' data is used only for HLS300A. A failure leaves IndataConfig unchanged and the
                ' pass goes on.
                If ModelType = Model.HLS300A And ReadWriteData(ModAddr, 3, Addr_OutPut, Config_Output.总数, 0) Then

                    ' Odd InData offsets 1 to 9 go to IndataConfig 85 to 93 (offset + 84); even
                    ' offsets are not copied.
                    IndataConfig(85) = InData(1)
                    IndataConfig(87) = InData(3)
                    IndataConfig(89) = InData(5)
                    IndataConfig(91) = InData(7)
                    IndataConfig(93) = InData(9)

                End If

            Case 3
                If Not ComCmd.RConfig Then Exit Select

                FrmMain.getModel()
                ' The fresh read is copied to ModConfig so that both copies agree.
                If ReadModConfig(IndataConfig, False) Then
                    IndataConfig.CopyTo(ModConfig, 0)
                Else
                    WorkNum = 0
                    Exit Select
                End If

                ' For HLS300 firmware below 20, step 2 never reads the 1300 block, so the defaults
                ' at its indices 58 to 63 and 75, along with several others, are fixed here.
                If RealTimeData(Monitor.控制器软件版本) < 20 And ModelType = Model.HLS300 Then
                    InitConfig(33) = 20
                    InitConfig(34) = 3
                    InitConfig(35) = 80
                    InitConfig(36) = 3
                    InitConfig(39) = 20
                    InitConfig(40) = 3
                    InitConfig(58) = 100
                    InitConfig(59) = 20
                    InitConfig(60) = 50
                    InitConfig(61) = 25
                    InitConfig(62) = 5
                    InitConfig(63) = 2
                    InitConfig(72) = 1
                    InitConfig(73) = 0
                    InitConfig(74) = 0
                    InitConfig(75) = 10
                    InitConfig(77) = 1
                    InitConfig(78) = 30
                    InitConfig(84) = 0
                    InitConfig(85) = 16
                    InitConfig(86) = 0
                    InitConfig(87) = 15
                    InitConfig(88) = 0
                    InitConfig(89) = 12
                End If

                ShowModel()
                FrmMain.loadTree()
                ComCmd.RConfig = False
                ReadWriteFlag = True
                Set_fr_From()
                ' The page is loaded; later Enabled changes store it again. Under Mono every modal
                ' dialog toggles the page's Enabled, which would otherwise reload it over the edits.
                ReadWriteFlag = False
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 4
                If Not ComCmd.WConfig Then Exit Select

                ' Cleared before writing, so a failed write is not retried on the next pass.
                ComCmd.WConfig = False
                CancelFlag = 1
                ReadWriteFlag = False
                FrmMain.getModel()
                ' With ReadWriteFlag False, toggling Enabled makes the page store its current
                ' edits before ModConfig is gathered and written.
                fr.Enabled = False
                fr.Enabled = True
                If Not ReadModConfig(ModConfig, True) Then
                    WorkNum = 0
                    Exit Select
                End If

                ' A False result shows no message and, unlike failed reads, does not restart the
                ' cycle.
                If WriteConfig() Then
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                End If

            Case 5
                ' ReadJZData is not cleared here, so the JZ data is read again on every pass while
                ' it stays set.
                If Not ComCmd.ReadJZData Then Exit Select

                If Not ReadWriteData(ModAddr, 3, Addr_CompanyJZ, CompanyJZ.总数, 0) Then
                    WorkNum = 0
                    Exit Select
                Else
                    For i As Integer = 0 To CompanyJZ.总数 - 1
                        JZCSData(i) = InData(i)
                    Next
                    ' Step 6 refuses any JZ write until this flag is set.
                    JZCSFlag = True

                End If

            Case 6


                If ComCmd.WriteJZDataConfig <> 0 Then
                    ' The packed value holds the device address in its upper 16 bits and the
                    ' register in its lower 16. For example, &H0001012C writes JZDataBuf(0) to
                    ' register 300 of device 1.
                    If Not ReadWriteData(ComCmd.WriteJZDataConfig >> 16, 6, ComCmd.WriteJZDataConfig And 65535, JZDataBuf(0), 0) Then
                        WorkNum = 0
                        ComCmd.WriteJZDataConfig = 0
                        Exit Select
                    End If
                End If
                ' Cleared whether it was set or not, so each request is sent at most once.
                ComCmd.WriteJZDataConfig = 0


                If ComCmd.WriteJZData = 0 Then Exit Select

                ' Without a prior JZ read, the write request is dropped with no message.
                If Not JZCSFlag Then
                    ComCmd.WriteJZData = 0
                    Exit Select
                End If

                ' Levels 0 and 2 get the password dialog first; OperatePower is then tested again,
                ' so the level in effect after the dialog decides.
                If OperatePower = 0 Or OperatePower = 2 Then
                    InPW.ShowDialog()

                End If

                If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    ' Entries go to consecutive registers starting at the packed base, and 65535
                    ' skips one. For example, base 512 with {5, 65535, 7} writes 5 to 512 and 7 to
                    ' 514. A failure stops the loop, and earlier registers stay written.
                    For i As Integer = 0 To UBound(JZDataBuf)
                        If JZDataBuf(i) = 65535 Then
                            Continue For
                        End If
                        If Not ReadWriteData(ComCmd.WriteJZData >> 16, 6, (ComCmd.WriteJZData And 65535) + i, JZDataBuf(i), 0) Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Select
                        End If
                    Next

                Else
                    MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
                End If

                ComCmd.WriteJZData = 0

            Case Else
                ' Reached with 7 after step 6; it sets 1 without doing step 1's work, so the next
                ' call is step 2.
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Shows ModelType in the model menu, FrmMain's Label2 and its title.
    ''' </summary>
    Public Sub ShowModel()
        ' HLS300_S01 and HLS300_S02 share one menu item and differ only in label and title; any
        ' other ModelType leaves the form unchanged.
        Select Case ModelType
            Case Model.HLS300
                FrmMain.HLS300ToolStripMenuItem.Checked = True
                FrmMain.HLS300S0102ToolStripMenuItem.Checked = False
                FrmMain.HLS300AToolStripMenuItem.Checked = False
                FrmMain.Label2.Text = "HLS300"
                FrmMain.Text = "HLS300 " & "V" & Application.ProductVersion
            Case Model.HLS300_S01
                FrmMain.HLS300ToolStripMenuItem.Checked = False
                FrmMain.HLS300S0102ToolStripMenuItem.Checked = True
                FrmMain.HLS300AToolStripMenuItem.Checked = False
                FrmMain.Label2.Text = "HLS300-S01"
                FrmMain.Text = "HLS300-S01" & " " & "V" & Application.ProductVersion
            Case Model.HLS300_S02
                FrmMain.HLS300ToolStripMenuItem.Checked = False
                FrmMain.HLS300S0102ToolStripMenuItem.Checked = True
                FrmMain.HLS300AToolStripMenuItem.Checked = False
                FrmMain.Label2.Text = "HLS300-S02"
                FrmMain.Text = "HLS300-S02" & " " & "V" & Application.ProductVersion
            Case Model.HLS300A
                FrmMain.HLS300ToolStripMenuItem.Checked = False
                FrmMain.HLS300S0102ToolStripMenuItem.Checked = False
                FrmMain.HLS300AToolStripMenuItem.Checked = True
                FrmMain.Label2.Text = "HLS300A"
                FrmMain.Text = "HLS300A" & " " & "V" & Application.ProductVersion
        End Select
    End Sub
End Module
