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
    ''' Main_Cycle itself.
    ''' </summary>
    Public Sub Open()
        If Not Window.Visible Then Window.Show()
        Window.Timer1.Enabled = False
    End Sub

    ''' <summary>Lets the poll timer run for a while, as the program does when idle.</summary>
    Public Sub Poll(ByVal Milliseconds As Integer)
        Window.Timer1.Enabled = True
        UI.Pump(Milliseconds)
        Window.Timer1.Enabled = False
    End Sub
End Module
