Imports System.IO
Imports System.Threading

''' <summary>
''' Runs each test on the UI through UI.Run against the module reached by MainWindow.Connect.
''' UI.Shown collects the texts of shown message boxes, while UI.Replies and UI.Password set what
''' the dialogs get. Tests that change the address, the model register or the port put them back.
''' </summary>
Public Class CommunicationTests
    <Fact>
    Public Sub PollsTheModuleAndSaysWhetherItAnswers()
        UI.Run(Sub()
                   MainWindow.Connect()
                   Assert.Equal(Info(info_Text.已连接), Window.StateToolStripStatusLabel.Text)
                   Assert.Equal(20US, RealTimeData(Monitor.控制器软件版本))
                   ' An address the module does not answer, so polls fail until ComData_Err and
                   ' the label reads disconnected. Index 0 then restores an answered address.
                   Window.ModAddrToolStripComboBox.SelectedIndex = 8
                   MainWindow.PollUntil(Function() ComData_Err)
                   Assert.Equal(Info(info_Text.未连接), Window.StateToolStripStatusLabel.Text)
                   Window.ModAddrToolStripComboBox.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnknownPortIsReportedOnceUntilItsNameChanges()
        UI.Run(Sub()
                   ComPort = "/dev/hls300-none"
                   ' Two failed opens of one missing name show a single message. A new name shows
                   ' it again, giving two.
                   Assert.False(OpenCom())
                   Assert.False(OpenCom())
                   Assert.Equal(1, UI.Shown.Count)
                   Assert.True(Com_Err)
                   ComPort = "/dev/hls300-none2"
                   Assert.False(OpenCom())
                   Assert.Equal(2, UI.Shown.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadsTheConfigurationAndTheModelFromTheModule()
        UI.Run(Sub()
                   MainWindow.Connect()
                   ' Register 1400 lands in IndataConfig(0) and 1001 in IndataConfig(2), and 3 in
                   ' register 65 is reported as HLS300A.
                   StandIn.SetRegister(1400, 42)
                   StandIn.SetRegister(1001, 380)
                   StandIn.SetRegister(65, 3)
                   Try
                       MainWindow.PollUntil(Function() ModelType = Model.HLS300A)
                       Window.ReadConfigToolStripMenuItem.PerformClick()
                       MainWindow.PollUntil(Function() UI.Shown.Contains(Info(info_Text.读取配置完成)))
                   Finally
                       ' Putting back 0 does not change ModelType, since getModel ignores unknown
                       ' numbers.
                       StandIn.SetRegister(65, 0)
                   End Try
                   Assert.Equal(42US, IndataConfig(0))
                   Assert.Equal(380US, IndataConfig(2))
                   ' The read also refreshes the open Timers page, whose first row holds
                   ' IndataConfig(0) as its CValue.
                   Assert.Equal(42L, CType(fr, Frm_Timers).EditConfig_1.CValue)
                   Assert.Equal(Model.HLS300A, ModelType)
                   Assert.Equal("HLS300A", Window.Label2.Text)
                   Assert.StartsWith("HLS300A V", Window.Text)
                   Assert.True(Window.HLS300AToolStripMenuItem.Checked)
                   Assert.False(Window.HLS300ToolStripMenuItem.Checked)
                   Assert.Same(GetType(Frm_Load300A), Window.TreeView1.Nodes(4).Tag)
               End Sub)
    End Sub

    <Fact>
    Public Sub WritesTheChangedValuesOfThePagesToTheModule()
        UI.Run(Sub()
                   MainWindow.Connect()
                   Window.ReadConfigToolStripMenuItem.PerformClick()
                   MainWindow.PollUntil(Function() UI.Shown.Contains(Info(info_Text.读取配置完成)))
                   CType(fr, Frm_Timers).EditConfig_1.CValue = 77
                   StandIn.Writes.Clear()
                   ' Preset answer for the confirmation box, so WConfig is set.
                   UI.Replies(Info(info_Text.确认将配置写入模块_非专业人员请勿操作)) = DialogResult.Yes
                   Window.WriteConfigToolStripMenuItem.PerformClick()
                   MainWindow.PollUntil(Function() UI.Shown.Contains(Info(info_Text.模块配置写入完成)))
                   ' Only the changed value is sent: one write, 77 to register 1400.
                   Assert.Equal({"write 1400 77"}, StandIn.WaitWrites(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub PowerSharePageSendsOneValueAtOnceAndShowsItReadBack()
        UI.Run(Sub()
                   MainWindow.Connect()
                   ModelType = Model.HLS300
                   Window.loadTree()
                   IndataConfig(72) = 0
                   Dim Page As Frm_LoadA = MainWindow.ShowPage(Of Frm_LoadA)()
                   ' Read1300 is set while the power-share page is open and cleared once another
                   ' node replaces it.
                   Assert.True(Window.Read1300)
                   Page.EditConfig_9.CValue = 80
                   StandIn.Writes.Clear()
                   Page.Button1.PerformClick()
                   ' Waits until the value comes back through the register reads and appears in
                   ' Label1.
                   MainWindow.PollUntil(Function() Page.Label1.Text = "80")
                   Assert.Equal({"write 1311 80"}, StandIn.WaitWrites(1))
                   Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(0)
                   Assert.False(Window.Read1300)
               End Sub)
    End Sub

    <Fact>
    Public Sub CalibrationPageReadsTheCoefficientsAndWritesTheEditedOnesAfterThePassword()
        UI.Run(Sub()
                   MainWindow.Connect()
                   ' Register 9000 holds the first coefficient, so the first row shows 1000.
                   StandIn.SetRegister(9000, 1000)
                   OperatePower = 0
                   Dim Page As Frm_CompanyJZ = MainWindow.ShowPage(Of Frm_CompanyJZ)()
                   MainWindow.PollUntil(Function() Page.Button1.Enabled)
                   Assert.False(ComCmd.ReadJZData)
                   Dim Edits() As EditConfig_ = Page.GroupBox1.Controls.OfType(Of EditConfig_)().ToArray()
                   Assert.Equal(1000L, Edits(0).CValue)
                   Edits(1).CValue = 2000
                   ' A wrong password gives the error message, sends nothing and clears
                   ' WriteJZData.
                   UI.Password = "wrong"
                   StandIn.Writes.Clear()
                   Page.Button1.PerformClick()
                   MainWindow.PollUntil(Function() ComCmd.WriteJZData = 0)
                   Assert.Equal(Info(info_Text.密码错误或无权操作), UI.Shown.Last())
                   Assert.Empty(StandIn.Writes)
                   UI.Password = CStr(ModConfig(PY_Module + Config_Module.口令))
                   Page.Button1.PerformClick()
                   MainWindow.PollUntil(Function() ComCmd.WriteJZData = 0)
                   ' Only the second coefficient changed, so the other entries go as 65535 and are
                   ' not written.
                   Assert.Equal({"write 9001 2000"}, StandIn.WaitWrites(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadsOverUsbInFramesOf93Registers()
        UI.Run(Sub()
                   MainWindow.Connect()
                   StandIn.SetRegister(95, 7)
                   StandIn.SetRegister(1400, 5)
                   MainWindow.Connect("USB")
                   Try
                       Assert.True(USB_Com)
                       ' Reads 100 registers from 0 through the USB link. Register 66 holds the
                       ' version and 95 the value set above, near the end of the read.
                       Assert.True(ReadWriteData(1, 3, 0, 100))
                       Assert.Equal(100, InData.Length)
                       Assert.Equal(20US, InData(66))
                       Assert.Equal(7US, InData(95))
                       Window.ReadConfigToolStripMenuItem.PerformClick()
                       MainWindow.PollUntil(Function() UI.Shown.Contains(Info(info_Text.读取配置完成)))
                       Assert.Equal(5US, IndataConfig(0))
                   Finally
                       ' Back on the serial port for the tests that follow.
                       MainWindow.Connect()
                   End Try
               End Sub)
    End Sub
End Class
