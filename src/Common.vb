' Shared helpers for a configuration tool that talks to a controller over a serial port or a USB
' report channel, using Modbus RTU style frames: function 3 to read register blocks and function 6
' to write one register, each with a CRC-16 check. OpenCom must run first; it sets USB_Com and
' Com_Err, which steer every later call to ReadWriteData. ReadModConfig and WriteConfig are built
' on ReadWriteData, which leaves its words in InData and uses the shared CRCH/CRCL pair and
' Tmr_Rxd_Flag. Com_Hold marks a transfer in progress. The module also loads and saves settings
' and .hgm files of IndataConfig, converts raw register words to text, and sets LED pictures from
' status bits.
Option Explicit On

Module Common
#Region "声明 变量"
    ''' <summary>
    ''' One-shot receive timeout. ReadWriteData enables it for 1000 ms, and Tmr_Rxd_Tick sets
    ''' Tmr_Rxd_Flag and disables it, which ends the wait loops.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer 'COM串口数据读取超时
#End Region
#Region "系统参数 初始化"
    '模块:Common
    '说明:系统参数 初始化
    '时间: 2013-01-18
    Public Sub SysInit()
        ' Counts processes with this process's name. If more than one is found, a message is shown
        ' and FrmMain is closed, and the steps below still run.
        Dim ProName As String
        ProName = Process.GetCurrentProcess.ProcessName
        Dim N As Integer = Process.GetProcessesByName(ProName).Length
        If N > 1 Then
            MsgBox(Info(info_Text.应用程序已打开))
            FrmMain.Close()
        End If

        Dim i As Int16 = 0
        ' Offers slave addresses 1 to 254. BeginUpdate/EndUpdate stop the combo box from redrawing
        ' once per item.
        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            For i = 1 To 254
                .Items.Add(i)
            Next i
            .EndUpdate()
        End With
        ' Any failure while reading the saved settings falls back to fixed defaults. ModName is
        ' assigned only on this fallback path.
        Try
            ':ver 2.1.1.5
            ModAddr = My.Settings.ModAddr
            LanguageSoft = My.Settings.Language
            ComPort = My.Settings.ComPort
        Catch ex As Exception
            ModName = "HLS300"
            ModAddr = 1
            ComPort = "COM1"
            ' The first two characters of the culture name select the language, so "zh-CN" and
            ' "zh-TW" both give 简体中文, and every other culture gives 英文.
            If (Mid(Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh") Then
                LanguageSoft = Language.简体中文
            Else
                LanguageSoft = Language.英文
            End If
            Exit Sub
        End Try

    End Sub
#End Region
#Region "Save参数"
    '模块:Common
    '说明:Save参数
    '时间: 2013-01-18
    Public Sub SaveConfig()
        Try
            ' Any exception, including an overflow in the Byte conversion, leaves the settings
            ' unsaved without notice.
            My.Settings.ModAddr = ModAddr
            My.Settings.Language = CType(LanguageSoft, Byte)
            My.Settings.ComPort = ComPort
            My.Settings.Save()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
#End Region
#Region "保存文件"
    '模块:Common
    '时间: 2013-01-18
    Public Function SaveFile(ByVal FileName As String) As Boolean
        Dim Data As String, TmpData As String
        Dim FileNum As Integer = 0
        SaveFile = False
        ' Only names of at least 5 characters that end in ".hgm" in any letter case are accepted.
        ' For "a.HGM", Len is 5 and Mid(FileName, 2, 4) is ".HGM", which lowers to ".hgm", so the
        ' file is written.
        If Len(FileName) < 5 Then
            Exit Function
        Else
            If Not (LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".hgm") Then
                Exit Function
            End If
        End If
        ReadWriteFlag = False
        Set_fr_From()
        Try
            FileNum = FreeFile()
            FileOpen(FileNum, FileName, OpenMode.Output, )

            ' Record 1 is the model name, which OpenFile matches against the same four strings to
            ' restore ModelType.
            Data = ModName
            Select Case ModelType
                Case Model.HLS300
                    Data = ModName
                Case Model.HLS300_S01
                    Data = "HLS300-S01"
                Case Model.HLS300_S02
                    Data = "HLS300-S02"
                Case Model.HLS300A
                    Data = "HLS300A"
            End Select
            ' Write emits quoted, comma-separated records, which Input in OpenFile reads back one
            ' at a time.
            Write(FileNum, Data)
            ' Record 2 is "V" plus the application version. OpenFile reads this record and
            ' discards it.
            Write(FileNum, "V" & Application.ProductVersion)
            ' Both branches write every IndataConfig entry as its own quoted text record, in index
            ' order. OpenFile expects PY_Total of them.
            If ModelType = Model.HLS300 Then
                For Each ii As UInt16 In IndataConfig
                    TmpData = ii
                    Write(FileNum, TmpData)
                Next
            Else
                For Each ii As UInt16 In IndataConfig
                    TmpData = ii
                    Write(FileNum, TmpData)
                Next
            End If
            FileClose(FileNum)
            SaveFile = True
        Catch ex As Exception
            ' OpenMode.Output has already truncated the file, so after a failure the file may be
            ' left partly written.
            FileClose(FileNum)
            SaveFile = False
            Exit Function
        End Try
    End Function
#End Region
#Region "打开文件"
    '模块:Common
    '说明:读入 SaveFile 保存的文件: 机型名, 版本, 各配置值
    Public Function OpenFile(ByVal FileName As String) As Boolean
        Dim Data As String = "", NewModel As Model
        ' Values is a staging buffer, so ModelType and IndataConfig change only after the whole
        ' file has parsed.
        Dim Values(PY_Total - 1) As UInt16
        Dim FileNum As Integer = FreeFile()
        OpenFile = False
        Try
            FileOpen(FileNum, FileName, OpenMode.Input)
            Input(FileNum, Data)
            ' The model name in record 1 must match exactly. Any other text closes the file, shows
            ' the file-type error and returns False.
            Select Case Data
                Case ModName
                    NewModel = Model.HLS300
                Case "HLS300-S01"
                    NewModel = Model.HLS300_S01
                Case "HLS300-S02"
                    NewModel = Model.HLS300_S02
                Case "HLS300A"
                    NewModel = Model.HLS300A
                Case Else
                    FileClose(FileNum)
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.错误))
                    Exit Function
            End Select
            ' Skips the version record written by SaveFile.
            Input(FileNum, Data)
            For i As Integer = 0 To PY_Total - 1
                Input(FileNum, Data)
                ' CUShort throws on non-numeric text or on values outside 0 to 65535, such as
                ' "70000", which sends control to the Catch.
                Values(i) = CUShort(Data)
            Next
            FileClose(FileNum)
        Catch ex As Exception
            ' A damaged or short file leaves ModelType and IndataConfig as they were.
            FileClose(FileNum)
            MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.错误))
            Exit Function
        End Try
        ModelType = NewModel
        ' IndataConfig must hold at least PY_Total entries for this copy to succeed.
        Values.CopyTo(IndataConfig, 0)
        OpenFile = True
    End Function
#End Region
#Region "获取信息 中英"
    '模块:Common
    '说明: 返回信息 中英
    '时间: 2013-01-18
    Public Function Info(ByVal inftxt As info_Text) As String
        ' Only 简体中文 selects the Chinese table; every other LanguageSoft value uses the English
        ' one.
        If LanguageSoft = Language.简体中文 Then
            Return info_Text_C(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
#End Region
#Region "打开串口"
    '模块:Common
    '说明:打开COM口
    Public Function OpenCom() As Boolean
        OpenCom = False
        On Error GoTo Err
        ' A port name of "USB" switches ReadWriteData to the report path. Any open serial port is
        ' closed, and no device is opened here.
        If ComPort = "USB" Then
            If COM.IsOpen Then COM.Close()
            Com_Err = False
            USB_Com = True
            OpenCom = True
        Else
            USB_Com = False
            ' An open port with the same name is reused. A different name closes it, and it is
            ' reopened with the new name below.
            If COM.IsOpen Then
                If COM.PortName <> ComPort Then
                    COM.Close()
                Else
                    Com_Err = False
                    OpenCom = True
                    Exit Function
                End If
            Else
                ' If the port is closed and the last attempt on this same name failed, this
                ' returns False with no new attempt and no message. A different name is tried
                ' again.
                If Com_Err And (COM.PortName = ComPort) Then Exit Function
            End If
            COM.PortName = ComPort
            COM.Open()
            Com_Err = False
            OpenCom = True
        End If

        Exit Function
' Any error, whether opening or closing the port, shows its text, sets Com_Err and returns False.
' ReadWriteData then refuses to send until a later OpenCom succeeds.
Err:    MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        OpenCom = False
    End Function
#End Region
#Region "读取配置"
    '模块:Common
    '说明:读取配置
    '参数:WriteConfigNow 是否写入预定值
    Public Function ReadModConfig(ByRef Data1() As UInt16, Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        ' Reads the blocks in order Timers, GenAC, LOAD, Module, LoadAllocate and Output. Each
        ' block is read with function 3 into InData and then copied to Data1 at its PY_ offset.
        ' The first failed read hides the progress bar and cancel button and returns False, and
        ' the blocks copied before it stay in Data1. With WriteConfigNow the bar goes to 5–28,
        ' leaving 30–100 for WriteConfig. Otherwise it goes to 15–85 and is hidden at the end.
        ReadModConfig = False
        FrmMain.StateToolStripProgressBar.Value = 0
        FrmMain.StateToolStripProgressBar.Visible = True
        FrmMain.StateToolStripProgressBar.Value = 5
        If WriteConfigNow Then
            FrmMain.BtnCancel.Visible = True
        End If
        If ReadWriteData(ModAddr, 3, Addr_Timers, Config_Timers.总数) = True Then
            If WriteConfigNow Then
                FrmMain.StateToolStripProgressBar.Value = 5
            Else
                FrmMain.StateToolStripProgressBar.Value = 15
            End If
            ' ReadWriteData resizes InData to exactly the words just read, so this copy covers
            ' this block only.
            InData.CopyTo(Data1, PY_Timers)
        Else
            FrmMain.StateToolStripProgressBar.Visible = False
            FrmMain.StateToolStripProgressBar.Value = 0
            FrmMain.BtnCancel.Visible = False
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, Addr_GenAC, Config_GenAC.总数) = True Then
            If WriteConfigNow Then
                FrmMain.StateToolStripProgressBar.Value = 10
            Else
                FrmMain.StateToolStripProgressBar.Value = 30
            End If
            InData.CopyTo(Data1, PY_GenAC)
        Else
            FrmMain.StateToolStripProgressBar.Visible = False
            FrmMain.BtnCancel.Visible = False
            FrmMain.StateToolStripProgressBar.Value = 0
            Exit Function
        End If
        ' For HLS300, a 控制器软件版本 of 20 or more selects the longer blocks at 1100 and 1300
        ' and adds the 1500 block. Entries not read keep their previous values in Data1.
        If ModelType = Model.HLS300 Then
            If RealTimeData(Monitor.控制器软件版本) >= 20 Then
                If ReadWriteData(ModAddr, 3, Addr_LOAD, Config_LOAD.总数) = True Then
                    If WriteConfigNow Then
                        FrmMain.StateToolStripProgressBar.Value = 15
                    Else
                        FrmMain.StateToolStripProgressBar.Value = 50
                    End If
                    InData.CopyTo(Data1, PY_LOAD)
                Else
                    FrmMain.StateToolStripProgressBar.Visible = False
                    FrmMain.BtnCancel.Visible = False
                    FrmMain.StateToolStripProgressBar.Value = 0
                    Exit Function
                End If
            Else
                ' Older HLS300 firmware reads only 8 registers of the LOAD block. The rest of that
                ' range in Data1 keeps its previous values.
                If ReadWriteData(ModAddr, 3, Addr_LOAD, 8) = True Then
                    If WriteConfigNow Then
                        FrmMain.StateToolStripProgressBar.Value = 15
                    Else
                        FrmMain.StateToolStripProgressBar.Value = 50
                    End If
                    InData.CopyTo(Data1, PY_LOAD)
                Else
                    FrmMain.StateToolStripProgressBar.Visible = False
                    FrmMain.BtnCancel.Visible = False
                    FrmMain.StateToolStripProgressBar.Value = 0
                    Exit Function
                End If
            End If
        ElseIf ModelType = Model.HLS300A Then
            If ReadWriteData(ModAddr, 3, Addr_LOAD, Config_LOAD.总数) = True Then
                If WriteConfigNow Then
                    FrmMain.StateToolStripProgressBar.Value = 15
                Else
                    FrmMain.StateToolStripProgressBar.Value = 50
                End If
                InData.CopyTo(Data1, PY_LOAD)
            Else
                FrmMain.StateToolStripProgressBar.Visible = False
                FrmMain.BtnCancel.Visible = False
                FrmMain.StateToolStripProgressBar.Value = 0
                Exit Function
            End If
        Else
            ' Models other than HLS300 and HLS300A read 8 LOAD registers here and 9 LoadAllocate
            ' registers below, and no Output block.
            If ReadWriteData(ModAddr, 3, Addr_LOAD, 8) = True Then
                If WriteConfigNow Then
                    FrmMain.StateToolStripProgressBar.Value = 15
                Else
                    FrmMain.StateToolStripProgressBar.Value = 50
                End If
                InData.CopyTo(Data1, PY_LOAD)
            Else
                FrmMain.StateToolStripProgressBar.Visible = False
                FrmMain.BtnCancel.Visible = False
                FrmMain.StateToolStripProgressBar.Value = 0
                Exit Function
            End If
        End If

        If ReadWriteData(ModAddr, 3, Addr_Module, Config_Module.总数) = True Then
            If WriteConfigNow Then
                FrmMain.StateToolStripProgressBar.Value = 20
            Else
                FrmMain.StateToolStripProgressBar.Value = 65
            End If
            InData.CopyTo(Data1, PY_Module)
        Else
            FrmMain.StateToolStripProgressBar.Visible = False
            FrmMain.BtnCancel.Visible = False
            FrmMain.StateToolStripProgressBar.Value = 0
            Exit Function
        End If
        If ModelType = Model.HLS300 Then
            If RealTimeData(Monitor.控制器软件版本) >= 20 Then
                If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, Config_LoadAllocate.总数) = True Then
                    If WriteConfigNow Then
                        FrmMain.StateToolStripProgressBar.Value = 25
                    Else
                        FrmMain.StateToolStripProgressBar.Value = 75
                    End If
                    InData.CopyTo(Data1, PY_LOADALLOCATE)
                Else
                    FrmMain.StateToolStripProgressBar.Visible = False
                    FrmMain.BtnCancel.Visible = False
                    FrmMain.StateToolStripProgressBar.Value = 0
                    Exit Function
                End If
            Else
                ' Older HLS300 firmware reads 7 LoadAllocate registers, against 9 for the other
                ' models in the Else branch.
                If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, 7) = True Then
                    If WriteConfigNow Then
                        FrmMain.StateToolStripProgressBar.Value = 25
                    Else
                        FrmMain.StateToolStripProgressBar.Value = 75
                    End If
                    InData.CopyTo(Data1, PY_LOADALLOCATE)
                Else
                    FrmMain.StateToolStripProgressBar.Visible = False
                    FrmMain.BtnCancel.Visible = False
                    FrmMain.StateToolStripProgressBar.Value = 0
                    Exit Function
                End If
            End If
        ElseIf ModelType = Model.HLS300A Then
            If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, Config_LoadAllocate.总数) = True Then
                If WriteConfigNow Then
                    FrmMain.StateToolStripProgressBar.Value = 25
                Else
                    FrmMain.StateToolStripProgressBar.Value = 75
                End If
                InData.CopyTo(Data1, PY_LOADALLOCATE)
            Else
                FrmMain.StateToolStripProgressBar.Visible = False
                FrmMain.BtnCancel.Visible = False
                FrmMain.StateToolStripProgressBar.Value = 0
                Exit Function
            End If
        Else
            If ReadWriteData(ModAddr, 3, Addr_LoadAllocate, 9) = True Then
                If WriteConfigNow Then
                    FrmMain.StateToolStripProgressBar.Value = 25
                Else
                    FrmMain.StateToolStripProgressBar.Value = 75
                End If
                InData.CopyTo(Data1, PY_LOADALLOCATE)
            Else
                FrmMain.StateToolStripProgressBar.Visible = False
                FrmMain.BtnCancel.Visible = False
                FrmMain.StateToolStripProgressBar.Value = 0
                Exit Function
            End If
        End If
        ' Only HLS300 with version 20 or later and HLS300A read the Output block. For the other
        ' models the Output range of Data1 is left as it was.
        If ModelType = Model.HLS300 Then
            If RealTimeData(Monitor.控制器软件版本) >= 20 Then
                If ReadWriteData(ModAddr, 3, Addr_OutPut, Config_Output.总数) = True Then
                    If WriteConfigNow Then
                        FrmMain.StateToolStripProgressBar.Value = 28
                    Else
                        FrmMain.StateToolStripProgressBar.Value = 85
                    End If
                    InData.CopyTo(Data1, PY_Output)
                Else
                    FrmMain.StateToolStripProgressBar.Visible = False
                    FrmMain.BtnCancel.Visible = False
                    FrmMain.StateToolStripProgressBar.Value = 0
                    Exit Function
                End If
            End If
        ElseIf ModelType = Model.HLS300A Then
            If ReadWriteData(ModAddr, 3, Addr_OutPut, Config_Output.总数) = True Then
                If WriteConfigNow Then
                    FrmMain.StateToolStripProgressBar.Value = 28
                Else
                    FrmMain.StateToolStripProgressBar.Value = 85
                End If
                InData.CopyTo(Data1, PY_Output)
            Else
                FrmMain.StateToolStripProgressBar.Visible = False
                FrmMain.BtnCancel.Visible = False
                FrmMain.StateToolStripProgressBar.Value = 0
                Exit Function
            End If
        End If
        ' When called ahead of a write, the bar and cancel button stay visible so WriteConfig can
        ' carry on the same progress display.
        If Not WriteConfigNow Then
            FrmMain.StateToolStripProgressBar.Visible = False
            FrmMain.BtnCancel.Visible = False
            FrmMain.StateToolStripProgressBar.Value = 0
        End If
        ReadModConfig = True
    End Function
    Public Function ReadMonitorConfig(ByRef Data1() As UInt16) As Boolean
        ReadMonitorConfig = False
        ReadMonitorConfig = True
    End Function
#End Region
#Region "写入配置"
    '模块:Common
    '说明:写入配置
    '返回:True 写成功、False 写失败
    Public Function WriteConfig() As Boolean
        'Output: True 写成功、False 写失败

        Dim i As UInt16, TmpAddr As UInt16
        WriteConfig = False
        ' Com_Hold is True while ReadWriteData is transferring, so a write is refused at once and
        ' returns False.
        If Com_Hold = True Then Exit Function  '串口忙

' Target of a retry on entry 0. Index 0 cannot be stepped back in the UInt16 counter, so the whole
' loop restarts here.
RetryNum:
        ' Index to register mapping, the inverse of ReadModConfig. For example, i = 30 → Addr_LOAD +
        ' 5 = 1105, and i = 80 → Addr_Module + 1 = 1201.
        For i = 0 To IndataConfig.GetLongLength(0) - 1
            If i < PY_GenAC Then
                TmpAddr = Addr_Timers + i
            ElseIf i < PY_LOAD Then
                TmpAddr = Addr_GenAC + i - PY_GenAC
            ElseIf i < PY_LOADALLOCATE Then
                TmpAddr = Addr_LOAD + i - PY_LOAD
            ElseIf i < PY_Module Then
                TmpAddr = Addr_LoadAllocate + i - PY_LOADALLOCATE
            ElseIf i < PY_Output Then
                TmpAddr = Addr_Module + i - PY_Module
            ElseIf i < PY_Total Then
                TmpAddr = Addr_OutPut + i - PY_Output
            End If
            ' Only entries where ModConfig differs from IndataConfig are written, and only while
            ' CancelFlag is 1. After a cancel the loop still runs to the end, but it only moves
            ' the progress bar.
            If ModConfig(i) <> IndataConfig(i) And CancelFlag = 1 Then
                If ModelType = Model.HLS300 Then
                    If RealTimeData(Monitor.控制器软件版本) >= 20 Then
                        ' Function 6 writes one register, with the value passed as DataLeng and
                        ' slave address 0. On the USB path ReadWriteData replaces that address
                        ' with its rolling code.
                        If (ReadWriteData(0, 6, TmpAddr, IndataConfig(i)) = False) Then
                            If MsgBox(Info(info_Text.写入数据失败), vbExclamation + vbRetryCancel) = MsgBoxResult.Retry Then
                                ' On Retry, i is stepped back by one so the Next brings it back to
                                ' the same index and the same register is written again. Cancel
                                ' ends the whole write with False.
                                If i > 0 Then
                                    i = i - 1
                                Else
                                    GoTo RetryNum
                                End If
                            Else
                                FrmMain.StateToolStripProgressBar.Visible = False
                                FrmMain.BtnCancel.Visible = False
                                WriteConfig = False
                                Exit Function
                            End If
                        Else
                            ' A cancel seen after a successful write clears the result and hides
                            ' the controls. The loop continues, and the final result at the end
                            ' repeats the check.
                            If CancelFlag = 0 Then
                                WriteConfig = False
                                FrmMain.StateToolStripProgressBar.Visible = False
                                FrmMain.BtnCancel.Visible = False
                            End If
                        End If
                    Else

                        ' Older HLS300 firmware writes only registers inside these ranges:
                        ' 1100–1107 matches the 8 LOAD registers read, and 1300–1306 matches the 7
                        ' LoadAllocate registers. Changed entries outside the ranges are skipped
                        ' without notice.
                        If (1100 <= TmpAddr And TmpAddr <= 1107) Or (1000 <= TmpAddr And TmpAddr <= 1027) Or (1200 <= TmpAddr And TmpAddr <= 1207) Or (1300 <= TmpAddr And TmpAddr <= 1306) Or (1400 <= TmpAddr And TmpAddr <= 1402) Then
                            If (ReadWriteData(0, 6, TmpAddr, IndataConfig(i)) = False) Then
                                If MsgBox(Info(info_Text.写入数据失败), vbExclamation + vbRetryCancel) = MsgBoxResult.Retry Then
                                    If i > 0 Then
                                        i = i - 1
                                    Else
                                        GoTo RetryNum
                                    End If
                                Else
                                    FrmMain.StateToolStripProgressBar.Visible = False
                                    FrmMain.BtnCancel.Visible = False
                                    WriteConfig = False
                                    Exit Function
                                End If
                            Else
                                If CancelFlag = 0 Then
                                    WriteConfig = False
                                    FrmMain.StateToolStripProgressBar.Visible = False
                                    FrmMain.BtnCancel.Visible = False
                                End If
                            End If
                        End If
                    End If
                ElseIf ModelType = Model.HLS300A Then
                    If (ReadWriteData(0, 6, TmpAddr, IndataConfig(i)) = False) Then
                        If MsgBox(Info(info_Text.写入数据失败), vbExclamation + vbRetryCancel) = MsgBoxResult.Retry Then
                            If i > 0 Then
                                i = i - 1
                            Else
                                GoTo RetryNum
                            End If
                        Else
                            FrmMain.StateToolStripProgressBar.Visible = False
                            FrmMain.BtnCancel.Visible = False
                            WriteConfig = False
                            Exit Function
                        End If
                    Else
                        If CancelFlag = 0 Then
                            WriteConfig = False
                            FrmMain.StateToolStripProgressBar.Visible = False
                            FrmMain.BtnCancel.Visible = False
                        End If
                    End If
                Else
                    ' Same filter for the remaining models, except that 1300–1308 covers their 9
                    ' LoadAllocate registers.
                    If (1100 <= TmpAddr And TmpAddr <= 1107) Or (1000 <= TmpAddr And TmpAddr <= 1027) Or (1200 <= TmpAddr And TmpAddr <= 1207) Or (1300 <= TmpAddr And TmpAddr <= 1308) Or (1400 <= TmpAddr And TmpAddr <= 1402) Then
                        If (ReadWriteData(0, 6, TmpAddr, IndataConfig(i)) = False) Then
                            If MsgBox(Info(info_Text.写入数据失败), vbExclamation + vbRetryCancel) = MsgBoxResult.Retry Then
                                If i > 0 Then
                                    i = i - 1
                                Else
                                    GoTo RetryNum
                                End If
                            Else
                                FrmMain.StateToolStripProgressBar.Visible = False
                                FrmMain.BtnCancel.Visible = False
                                WriteConfig = False
                                Exit Function
                            End If
                        Else
                            If CancelFlag = 0 Then
                                WriteConfig = False
                                FrmMain.StateToolStripProgressBar.Visible = False
                                FrmMain.BtnCancel.Visible = False
                            End If
                        End If
                    End If
                End If
            End If
            ' Maps the index onto 30–100. With 100 entries, i = 0 gives 30, i = 99 gives 100, and
            ' i = 50 gives 30 + 3500/99 ≈ 65.35, which is stored as 65.
            FrmMain.StateToolStripProgressBar.Value = 30 + i * 70 / (IndataConfig.GetLongLength(0) - 1)
        Next

        FrmMain.StateToolStripProgressBar.Visible = False
        FrmMain.BtnCancel.Visible = False
        ' True only if the loop finished without a cancel. A Cancel on a failed write has already
        ' returned False.
        WriteConfig = (CancelFlag = 1)
    End Function
#End Region
#Region "读写数据"
    '模块:Common
    '说明:读写数据SlaveAddr 从机地址,指令,数据开始地址,Data 数据
    '参数:寄存器数目，ByteNum:字节数目（如果=0，则计算)
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Builds one 8-byte request: address, function, start register high/low, count (or value)
        ' high/low, then CRC low/high. It sends the request over USB or serial and waits up to 1 s
        ' for ByteNum reply bytes. It then checks the reply's CRC and unpacks the data into
        ' InData. Each frame is resent until it succeeds or RetryNum runs out. The result is also
        ' stored in ComData_Err, and Com_Hold is set for the duration.
        Dim Data1() As Byte
        Dim ReadL As UInt16
        Dim k As UInt16, k1 As UInt16
        Dim AddrNum As UInt16 = 0
        Dim Offset As UInt16 = 0
        ' RetryNum is shared by all frames of one call and is not reset for each chunk. PerRead is
        ' the index of the first data byte in the reply.
        Dim RetryNum As Byte = 3, PerRead As Byte = 3
        ReadWriteData = False
        On Error GoTo Err
        Com_Hold = True
        Do
            ' USB frames carry at most 93 registers and serial frames 120. On USB the address byte
            ' is replaced by YzCode, which counts 1 to 255 and then wraps back to 1.
            If USB_Com Then
                ReadL = 93
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                ReadL = 120
            End If
            ' Only function-3 reads are split. Over serial, DataLeng = 200 gives a first frame of
            ' 120 registers and a second of 80.
            If (DataLeng > ReadL) And (FunNum = 3) Then ' HLS300 ByteNum 为120个字节
                k1 = ReadL
            Else
                k1 = DataLeng
            End If
            Do
                ReadWriteData = False
                ' After a failed OpenCom, nothing is sent and the result stays False.
                If Com_Err Then Exit Do
                ' ByteNum is the expected reply length: address, function and byte count, then the
                ' data, then 2 CRC bytes. AddrNum is the number of data bytes.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        ' Function 1 packs 8 bits per data byte. k1 = 8 gives 6 bytes, k1 = 16
                        ' gives 7, and k1 = 20 gives 20\8 + 1 + 5 = 8.
                        If (k1 <= 8) Then
                            ByteNum = 6
                        Else
                            If (k1 > 8) And (k1 <= 16) Then
                                ByteNum = 7
                            Else
                                ByteNum = (k1 \ 8) + IIf(k1 Mod 8 <> 0, 1, 0) + 5
                            End If
                        End If
                        AddrNum = ByteNum - 5
                        PerRead = 3
                    Else
                        If (FunNum = 3) Or (FunNum = 4) Then
                            ' Each register is 2 bytes, so 120 registers give a 245-byte reply
                            ' with 240 data bytes.
                            ByteNum = k1 * 2 + 5
                            AddrNum = ByteNum - 5
                            PerRead = 3
                        Else
                            If (FunNum = 5) Then
                                ' Functions 5 and 6 expect an 8-byte echo of the request. ByteNum
                                ' - 6 gives 2 data bytes, read from index 4 for function 5 and
                                ' index 3 for function 6.
                                ByteNum = 8
                                AddrNum = ByteNum - 6
                                PerRead = 4
                            Else
                                If (FunNum = 6) Then
                                    ByteNum = 8
                                    AddrNum = ByteNum - 6
                                    PerRead = 3
                                End If
                            End If
                        End If
                    End If
                Else
                    ' A caller-given ByteNum sets the reply length directly. Function 12 has no
                    ' byte-count field, so its data starts at index 2.
                    If (FunNum = 12) Then
                        AddrNum = ByteNum - 4
                        PerRead = 2
                    Else
                        AddrNum = ByteNum - 5
                        PerRead = 3
                    End If
                End If
                ' The fifth and sixth bytes hold k1, which for function 6 is the value to write. A
                ' value of 300 is sent as 01 2C.
                ReDim Data1(7)
                Data1(0) = Addr
                Data1(1) = FunNum
                Data1(2) = (StartAddr + Offset) >> 8
                Data1(3) = (StartAddr + Offset) And &HFF
                Data1(4) = k1 >> 8
                Data1(5) = k1 And &HFF
                ' CRC starts at FFFF, runs over the six header bytes, and is appended low byte
                ' first.
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(Data1(0))
                Calc_CRC(Data1(1))
                Calc_CRC(Data1(2))
                Calc_CRC(Data1(3))
                Calc_CRC(Data1(4))
                Calc_CRC(Data1(5))
                Data1(6) = CRCL
                Data1(7) = CRCH
                If USB_Com = True Then
                    If WriteReport(Data1) = False Then 'USB
                        Exit Do
                    End If
                Else
                    ' Clearing both buffers before each send keeps stale bytes from an earlier
                    ' exchange out of this reply.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 1000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Data1, 0, Data1.Length)
                End If


                ' A function code with no computed or given reply length is sent without waiting
                ' for a reply, and the function returns with the result still False.
                If ByteNum = 0 Then
                    Exit Function
                Else
                    ReDim Data1(ByteNum - 1)
                End If
                ' DoEvents in both loops lets the Windows Forms timer raise Tick. Without it,
                ' Tmr_Rxd_Flag would never become True on timeout.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                If USB_Com Then
                    Do Until Tmr_Rxd_Flag = True
                        If ReadReport(Data1) Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                Else
                    Do Until Tmr_Rxd_Flag = True
                        ' The serial wait ends only when exactly ByteNum bytes are buffered. After
                        ' a timeout, Read takes whatever has arrived. If nothing arrived, it
                        ' raises a timeout and control jumps to Err, with no further retry.
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    COM.Read(Data1, 0, ByteNum)
                    COM.DiscardInBuffer()
                End If

                CRCH = &HFF
                CRCL = &HFF
                ' CRC over every byte except the last two, which hold the received CRC low and
                ' high bytes.
                For k = 0 To ByteNum - 3
                    Calc_CRC(Data1(k))
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' Data bytes are combined big-endian into words from Offset on. For example, 01 2C
                ' becomes 300. InData is resized before the CRC test.
                If AddrNum > 1 Then
                    ReDim Preserve InData(AddrNum / 2 - 1 + Offset)
                    If (Data1(ByteNum - 2) = CRCL) And (Data1(ByteNum - 1) = CRCH) Then
                        For k = 0 To AddrNum - 1 Step 2
                            InData(k / 2 + Offset) = Data1(k + PerRead) '数据更新
                            InData(k / 2 + Offset) = CType(InData(k / 2 + Offset) << 8, UInt16) + Data1(k + PerRead + 1)
                        Next
                        ReadWriteData = True
                    End If
                ElseIf (AddrNum = 1) Then

                    ' A single data byte is stored as is, with no word combining.
                    ReDim Preserve InData(0)
                    If (Data1(ByteNum - 2) = CRCL) And (Data1(ByteNum - 1) = CRCH) Then
                        InData(0) = Data1(PerRead)
                        ReadWriteData = True
                    End If
                End If
                ' A failed frame is resent, reusing the same Offset and k1, until RetryNum reaches
                ' 0.
                If ReadWriteData = False Then
                    RetryNum = RetryNum - 1
                    If RetryNum <= 0 Then
                        Exit Do
                    Else
                        Continue Do
                    End If
                Else
                    Exit Do
                End If
            Loop
            ' Larger function-3 requests continue here. Offset advances both the start register and
            ' the InData offset by one frame's length, ReadL.
            If (DataLeng <= ReadL) Or (FunNum = 1) Or (FunNum = 5) Or (FunNum = 6) Then
                Exit Do
            Else
                Offset = Offset + ReadL
                DataLeng = DataLeng - ReadL
                ' Resetting ByteNum makes the next chunk's reply length be recomputed from its own
                ' k1.
                ByteNum = 0
            End If
        Loop
' The normal path also ends here. The result is copied to ComData_Err, and Com_Hold is released.
Err:
        If ReadWriteData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function
#End Region
#Region "求CRC"
    '模块:Common
    '说明:求CRC
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer

        ' CRC-16 with reflected polynomial A001, held as the CRCH:CRCL pair. The byte is XORed
        ' into the low half, then for each of 8 bits the pair shifts right and, if the bit shifted
        ' out was 1, is XORed with A001.
        CRCL = CRCL Xor Va

        For i = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
#End Region
#Region "求CRC2"
    '模块:Common
    '说明:求CRC2
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        ' Shifts the 16-bit pair VH:VL right by one, carrying VH's low bit into VL's top bit. VH =
        ' 01, VL = 02 becomes VH = 00, VL = 81.
        VL = CByte(VL \ 2)
        If (VH And 1) = 1 Then
            VL = VL Or &H80
        End If
        VH = CByte(VH \ 2)
    End Sub
#End Region
#Region "Tmr_Rxd Tick事件 Handles Tmr_Rxd.Tick"
    '模块:Common
    '说明:Tmr_Rxd
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        ' Disabling the timer here makes each enable fire only once.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
#End Region
#Region "转换格式"
    '模块:Common
    '说明: 转换格式
    Public Function Cint32(ByVal Data As UInt32) As Int32
        ' Reinterprets the 32 bits as signed. 4294967295 gives -1, and 2147483648 gives
        ' -2147483648.
        If Data >= 2147483648.0 Then
            Cint32 = (Data - 4294967296.0)
        Else
            Cint32 = Data
        End If
    End Function
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' 65535 gives -1, and 32768 gives -32768.
        If Data >= 32768 Then
            Cint16 = (Data - 65536)
        Else
            Cint16 = Data
        End If
    End Function
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' The inverse of Cint16: -1 gives 65535.
        If Data < 0 Then
            Cuint16 = (65536 + Data)
        Else
            Cuint16 = Data
        End If
    End Function
#End Region
#Region "计算电流"
    '模块:Common
    '说明: 计算电流
    '时间: 2013-01-18
    Public Function Calc_Current(ByVal Data As UInt16) As String
        ' The top bit selects the scale. Below 32768 the value is in hundredths, so 1234 gives
        ' "12.34". With the top bit set, the low 15 bits are in tenths, so 34002 (32768 + 1234)
        ' gives "123.4".
        If Data < 32768 Then
            Return Format(Data / 100, "0.00")
        Else
            Return Format((Data And Int16.MaxValue) / 10, "0.0")
        End If
    End Function
#End Region
#Region "Shr16 比较"
    '模块:Common
    '说明: Shr16 比较 D<16
    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        ' The bit index wraps to 0–15, so D = 18 tests bit 2. For Data = 5 (binary 101), D = 2
        ' gives True and D = 1 gives False.
        BitState = IIf(Data >> (D Mod 16 And 15) And 1, True, False)
    End Function
#End Region
#Region "设置LED St1=66,ST1.0 "
    '模块:Common
    '说明: 设置LED St1=66,ST1.0
    Public Sub SetLed(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' Tests bit N1 of BitData(N). When the bit is clear and IsShow is True, only the image
        ' changes, so a box hidden earlier stays hidden.
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If IsShow Then
                Pic.Image = My.Resources.Green_Ulight
            Else
                Pic.Visible = False
            End If
        End If
    End Sub
#End Region
#Region "设置LED St1=66,ST1.0  横"
    '模块:Common
    '说明: 设置LED St1=66,ST1.0
    Public Sub SetLed_Heng(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' Same bit test and IsShow rule as SetLed, using the horizontal lit and unlit images.
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED_Light_G
        Else
            If IsShow Then
                Pic.Image = My.Resources.LED_Ulight_G
            Else
                Pic.Visible = False
            End If
        End If
    End Sub
#End Region
#Region "灯 的亮暗 SetLedMSC"
    '模块:Common
    '说明: 灯 的亮暗 SetLedMSC
    Public Sub SetLedMSC(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' Same logic and images as SetLed.
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If IsShow Then
                Pic.Image = My.Resources.Green_Ulight
            Else
                Pic.Visible = False
            End If
        End If
    End Sub
#End Region
#Region "输入设置 SetInput"
    '模块:Common
    '说明: 输入设置 SetInput
    Public Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)
        ' Bit set shows the closed-switch image, and clear shows the open one. Visibility is not
        ' changed.
        If BitState(BitData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub
#End Region
#Region "功率设置 SetInput"
    '模块:Common
    '说明: 功率设置 SetInput
    Public Function Calc_Point(ByVal Data As UInt16) As String
        ' The digits shown shrink as the value grows. 999 gives "9.99", 1234 gives "12.3", and
        ' 12345 gives "123" through integer division.
        If Data <= 999 Then
            Calc_Point = Format(Data / 100, "0.00")
        ElseIf Data <= 9999 Then
            Calc_Point = Format(Data / 100, "0.0")
        ElseIf Data <= 99999 Then
            Calc_Point = Data \ 100
        Else
            Calc_Point = "--"
        End If
    End Function
#End Region
#Region "设置combobox当前值的下拉列表的宽度"
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' The drop-down only widens, to the widest trimmed item text plus the scrollbar width when
        ' the list has more items than MaxDropDownItems. The Catch keeps whatever width was
        ' reached, and the Graphics object is disposed in every case.
        Dim MaxWidth As Int16 = Com.DropDownWidth, item As String, ItemWidth As Int16 = 0
        Dim objFont As Font = Com.Font, DC As Graphics = Com.CreateGraphics
        Dim ScrollbarWidth As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each item In Com.Items
                If item Is Nothing Then Continue For
                Dim temp As SizeF = DC.MeasureString(item.ToString.Trim, objFont)
                ItemWidth = temp.Width + ScrollbarWidth
                If MaxWidth < ItemWidth Then MaxWidth = ItemWidth
            Next
            Com.DropDownWidth = MaxWidth
        Catch ex As Exception
            Com.DropDownWidth = MaxWidth
        Finally
            DC.Dispose()
        End Try
    End Sub
#End Region
#Region "窗体更新显示 Frm"
    Public Sub Set_fr_From()
        fr.Enabled = False
        fr.Enabled = True
        fr.Refresh()
    End Sub
#End Region
End Module
