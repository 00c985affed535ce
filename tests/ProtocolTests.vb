Imports System.IO
Imports System.Threading

Public Class ProtocolTests
    <Fact>
    Public Sub SendsTheModbusFrameWithItsCrcAndTriesABadReplyThreeTimes()
        UI.Run(Sub()
                   MainWindow.Open()
                   ' A per-process folder holds the two links of a private socat pair, kept apart
                   ' from the pair that the StandIn module uses.
                   Dim Folder As String = Path.Combine(Path.GetTempPath(), "hls300-peer-" & Process.GetCurrentProcess().Id)
                   Directory.CreateDirectory(Folder)
                   ' The program opens the app end, and the thread below plays the device on the
                   ' peer end.
                   Dim Socat As Process = StandIn.Pair(Path.Combine(Folder, "app"), Path.Combine(Folder, "peer"))
                   Dim Frames As New List(Of Byte())
                   ' A peer that takes each request and answers with the right length but a wrong CRC.
                   Dim Peer As New Thread(Sub()
                                              Using Line As New FileStream(Path.Combine(Folder, "peer"), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
                                                  Do
                                                      ' A function 3 request is 8 bytes: address,
                                                      ' function, two register bytes, two count bytes and
                                                      ' two CRC bytes.
                                                      Dim Frame(7) As Byte
                                                      For k As Integer = 0 To 7
                                                          Frame(k) = CByte(Line.ReadByte())
                                                      Next
                                                      SyncLock Frames
                                                          Frames.Add(Frame)
                                                      End SyncLock
                                                      ' 53 bytes is the right size for 24 registers:
                                                      ' address, function, byte count 48, 48 data bytes
                                                      ' and 2 CRC bytes, which are all left at 0.
                                                      Dim Reply(52) As Byte
                                                      Reply(0) = 1
                                                      Reply(1) = 3
                                                      Reply(2) = 48
                                                      Line.Write(Reply, 0, Reply.Length)
                                                  Loop
                                              End Using
                                          End Sub)
                   Peer.IsBackground = True
                   Peer.Start()
                   Try
                       ComPort = Path.Combine(Folder, "app")
                       Assert.True(OpenCom())
                       ' Reading 24 registers from 1000 at address 1 fails because every reply has
                       ' a bad CRC, and ComData_Err stays set.
                       Assert.False(ReadWriteData(1, 3, 1000, 24))
                       Assert.True(ComData_Err)
                       SyncLock Frames
                           Assert.Equal(3, Frames.Count)
                           ' The first frame traces as address 1, function 3, register 1000 as
                           ' &H03 &HE8 and count 24 as &H00 &H18, then the CRC low byte &HC5 and
                           ' high byte &HB0.
                           Assert.Equal(New Byte() {1, 3, 3, &HE8, 0, &H18, &HC5, &HB0}, Frames(0))
                       End SyncLock
                   Finally
                       ' The port is closed, the pair is stopped and its folder is removed even if
                       ' an assert failed.
                       COM.Close()
                       Socat.Kill()
                       Directory.Delete(Folder, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadModConfigReadsTheBlocksOfTheModelAndItsVersion()
        UI.Run(Sub()
                   MainWindow.Connect()
                   ' Each register is set to its own number, so the content of a slot tells which
                   ' register it came from; slots left at 65535 were not read.
                   For Each Register As UShort In {1107, 1108, 1306, 1307, 1308, 1500}
                       StandIn.SetRegister(Register, Register)
                   Next
                   Dim Read = Function(Kind As Model, Version As UShort) As UShort()
                                  Dim Data(93) As UShort
                                  For i As Integer = 0 To 93
                                      Data(i) = 65535
                                  Next
                                  ModelType = Kind
                                  RealTimeData(57) = Version
                                  Assert.True(ReadModConfig(Data))
                                  Return Data
                              End Function
                   Dim D() As UShort = Read(Model.HLS300, 19)
                   ' At version 19, HLS300 reads 1107 into slot 32 and 1306 into slot 53, but
                   ' skips 1108, 1307 and 1500.
                   Assert.Equal({1107US, 65535US, 1306US, 65535US, 65535US}, {D(32), D(33), D(53), D(54), D(84)})
                   D = Read(Model.HLS300, 20)
                   Assert.Equal({1108US, 1307US, 1500US}, {D(33), D(54), D(84)})
                   ' HLS300A gets the version 20 layout even at version 0, so the model alone
                   ' decides it.
                   D = Read(Model.HLS300A, 0)
                   Assert.Equal({1108US, 1307US, 1500US}, {D(33), D(54), D(84)})
                   D = Read(Model.HLS300_S01, 20)
                   ' S01 at version 20 puts 1308 into slot 55 and leaves slots 33, 56 and 84
                   ' unread.
                   Assert.Equal({1107US, 65535US, 1308US, 65535US, 65535US}, {D(32), D(33), D(55), D(56), D(84)})
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteConfigWritesOnlyTheChangedEntriesAtTheirRegisters()
        UI.Run(Sub()
                   MainWindow.Connect()
                   Dim Write = Function(Kind As Model, Version As UShort) As String()
                                   ModelType = Kind
                                   RealTimeData(57) = Version
                                   ' Copying IndataConfig into ModConfig and flipping the low bit
                                   ' of five entries makes exactly those five differ.
                                   IndataConfig.CopyTo(ModConfig, 0)
                                   For Each i As Integer In {0, 30, 60, 80, 90}
                                       ModConfig(i) = IndataConfig(i) Xor 1US
                                   Next
                                   ' Only the StandIn output from this write is kept; the second
                                   ' word of each line is the register written.
                                   StandIn.Writes.Clear()
                                   ' A write cancelled with BtnCancel (CancelFlag 0) does not report success.
                                   Assert.Equal(CancelFlag = 1, WriteConfig())
                                   UI.Pump(300)
                                   SyncLock StandIn.Writes
                                       Return StandIn.Writes.Select(Function(Line) Line.Split(" "c)(1)).ToArray()
                                   End SyncLock
                               End Function
                   ' At version 20 all five changed entries are written, and at version 19 two of
                   ' them are left out.
                   Assert.Equal({"1400", "1105", "1313", "1201", "1506"}, Write(Model.HLS300, 20))
                   Assert.Equal({"1400", "1105", "1201"}, Write(Model.HLS300, 19))
                   CancelFlag = 0
                   Try
                       Assert.Empty(Write(Model.HLS300A, 20))
                   Finally
                       CancelFlag = 1
                   End Try
                   ' A write that fails asks Retry or Cancel; Cancel ends the writing.
                   Com_Err = True
                   UI.Shown.Clear()
                   ' The failure box gets UI's default reply, so writing stops, WriteConfig
                   ' returns False and that one message is shown.
                   Assert.False(WriteConfig())
                   Assert.Equal({Info(info_Text.写入数据失败)}, UI.Shown.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub MainCycleDropsRequestsAtStepOneAndStartsAgainAfterAFailedPoll()
        UI.Run(Sub()
                   MainWindow.Open()
                   WorkNum = 0
                   ComCmd.RConfig = True
                   ComCmd.WConfig = True
                   ' With WorkNum at 0, the cycle moves to step 1 and clears both pending requests
                   ' without serving them.
                   Main_Cycle()
                   Assert.Equal(1, WorkNum)
                   Assert.False(ComCmd.RConfig Or ComCmd.WConfig)
                   Com_Err = True
                   ' A failed poll sends the cycle back to step 0, from which a new RConfig
                   ' request is again cleared.
                   Main_Cycle()
                   Assert.Equal(0, WorkNum)
                   ComCmd.RConfig = True
                   Main_Cycle()
                   Assert.Equal(1, WorkNum)
                   Assert.False(ComCmd.RConfig)
                   ' A calibration write asked for before the values were read is dropped.
                   JZCSFlag = False
                   ComCmd.WriteJZData = 65536 + 9000
                   Main_Cycle()
                   Assert.Equal(0UI, ComCmd.WriteJZData)
               End Sub)
    End Sub
End Class
