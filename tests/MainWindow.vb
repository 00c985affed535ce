<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module MainWindow
    ''' <summary>The program's FrmMain, the default instance that its modules use.</summary>
    Public ReadOnly Property Window() As FrmMain
        Get
            Return HLS300.My.MyProject.Forms.FrmMain
        End Get
    End Property

    ''' <summary>
    ''' Shows FrmMain as the program starts it, with its poll timer stopped so that a test drives
    ''' the polling itself.
    ''' </summary>
    Public Sub Open()
        If Not Window.Visible Then
            Window.Show()
            UI.Shown.Clear()
        End If
        Window.Timer1.Enabled = False
    End Sub

    ''' <summary>Lets the poll timer run until Condition holds.</summary>
    Public Sub PollUntil(ByVal Condition As Func(Of Boolean))
        Window.Timer1.Enabled = True
        Try
            UI.PumpUntil(Condition)
        Finally
            Window.Timer1.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens the window, starts the stand-in and chooses its port (or "USB") in the port box, at
    ''' address 1, and waits for a good poll.
    ''' </summary>
    Public Sub Connect(Optional ByVal Port As String = Nothing)
        Open()
        StandIn.Start()
        Port = If(Port, StandIn.AppPort)
        If Not Window.ComPortToolStripComboBox.Items.Contains(Port) Then Window.ComPortToolStripComboBox.Items.Add(Port)
        Window.ComPortToolStripComboBox.SelectedIndex = -1
        Window.ComPortToolStripComboBox.SelectedItem = Port
        Window.ModAddrToolStripComboBox.SelectedIndex = 0
        OpenCom()
        ComData_Err = True
        PollUntil(Function() Not ComData_Err)
    End Sub

    ''' <summary>Shows the tree's page of that type and returns it.</summary>
    Public Function ShowPage(Of T As Form)() As T
        For Each Node As TreeNode In Window.TreeView1.Nodes
            If Node.Tag Is GetType(T) Then Window.TreeView1.SelectedNode = Node
        Next
        Return CType(fr, T)
    End Function
End Module
