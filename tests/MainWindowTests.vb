''' <summary>
''' Checks the main window's start-up state and how getModel turns the controller type in
''' RealTimeData into ModelType.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartsWithTheAddressListAndSaysTheLinkIsDown()
        UI.Run(Sub()
                   MainWindow.Open()
                   Dim Box As ToolStripComboBox = Window.ModAddrToolStripComboBox
                   Assert.Equal(254, Box.Items.Count)
                   Assert.Equal(1, CInt(Box.Items(0)))
                   Assert.Equal(254, CInt(Box.Items(253)))
                   ' Com_Err is set and the label is blanked, so only the poll timer can write the
                   ' not-connected text that the wait looks for.
                   Com_Err = True
                   Window.StateToolStripStatusLabel.Text = ""
                   MainWindow.PollUntil(Function() Window.StateToolStripStatusLabel.Text = Info(info_Text.未连接))
               End Sub)
    End Sub

    <Fact>
    Public Sub GetModelTakesOnlyAKnownModelFromAGoodPoll()
        UI.Run(Sub()
                   ReDim RealTimeData(86)
                   ModelType = Model.HLS300
                   ComData_Err = False
                   RealTimeData(Monitor.控制器型号) = 3
                   Window.getModel()
                   Assert.Equal(Model.HLS300A, ModelType)
                   ' Code 4 is not taken, so the HLS300A chosen from code 3 stays.
                   RealTimeData(Monitor.控制器型号) = 4
                   Window.getModel()
                   Assert.Equal(Model.HLS300A, ModelType)
                   ' With ComData_Err set, the poll counts as bad, so even code 1 is ignored.
                   ComData_Err = True
                   RealTimeData(Monitor.控制器型号) = 1
                   Window.getModel()
                   Assert.Equal(Model.HLS300A, ModelType)
               End Sub)
    End Sub
End Class
