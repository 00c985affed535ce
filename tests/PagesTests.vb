''' <summary>
''' Checks that each settings page shows and stores IndataConfig, that the rated voltage feeds the
''' percent view, and that the model and language menus rebuild the tree, the defaults and the
''' texts. Pages are reached through TreeView1, and the page being shown is read back through fr.
''' </summary>
Public Class PagesTests
    ''' <summary>Each page with one of its editors and the IndataConfig slot it edits.</summary>
    Private Shared ReadOnly Editors As New Dictionary(Of Type, KeyValuePair(Of String, Integer)) From {
        {GetType(Frm_Timers), New KeyValuePair(Of String, Integer)("EditConfig_1", 0)},
        {GetType(Frm_GenAC_Volt), New KeyValuePair(Of String, Integer)("EditConfig_2", 9)},
        {GetType(Frm_GenAC_Frequency), New KeyValuePair(Of String, Integer)("EditConfig_1", 16)},
        {GetType(Frm_Load), New KeyValuePair(Of String, Integer)("EditConfig_4", 29)},
        {GetType(Frm_LoadS), New KeyValuePair(Of String, Integer)("EditConfig_4", 29)},
        {GetType(Frm_LoadA), New KeyValuePair(Of String, Integer)("EditConfig_7", 78)},
        {GetType(Frm_LoadAS), New KeyValuePair(Of String, Integer)("EditConfig_7", 54)},
        {GetType(Frm_Load300A), New KeyValuePair(Of String, Integer)("EditConfig_7", 78)}}

    <Fact>
    Public Sub EveryPageOfEveryModelShowsIndataConfigAndStoresItsEdits()
        UI.Run(Sub()
                   MainWindow.Open()
                   ' From version 20 the power-share page edits all its fields.
                   RealTimeData(Monitor.控制器软件版本) = 20
                   ' Each model's menu item rebuilds the tree, so the pages of every model are
                   ' visited; nodes whose page has no entry in Editors are skipped.
                   For Each Item As ToolStripMenuItem In {Window.HLS300ToolStripMenuItem, Window.HLS300S0102ToolStripMenuItem, Window.HLS300AToolStripMenuItem}
                       Item.PerformClick()
                       For Each Node As TreeNode In Window.TreeView1.Nodes
                           If Not Editors.ContainsKey(Node.Tag) Then Continue For
                           Dim Slot As Integer = Editors(Node.Tag).Value
                           Window.TreeView1.SelectedNode = Node
                           ' Find also searches nested controls, and its first hit is the editor
                           ' named in Editors.
                           Dim Editor As EditConfig_ = fr.Controls.Find(Editors(Node.Tag).Key, True)(0)
                           ' CTrackMin plus one lies inside the editor's range, so it is shown
                           ' without clamping; a minimum of 0, for example, gives 1.
                           Dim Value As Long = CLng(Editor.CTrackMin) + 1
                           ' Node 5 is selected to take the page away, so a slot that is set
                           ' directly is picked up when the page is built again.
                           Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(5)
                           IndataConfig(Slot) = Value
                           Window.TreeView1.SelectedNode = Node
                           ' The editor is looked up again, because reselecting the node may show
                           ' a new page instance.
                           Editor = fr.Controls.Find(Editors(Node.Tag).Key, True)(0)
                           Assert.Equal(Value, Editor.CValue)
                           Editor.CValue = Value + 1
                           ' Leaving the page again should store the edited value back into the
                           ' same slot.
                           Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(5)
                           Assert.Equal(Value + 1, CLng(IndataConfig(Slot)))
                       Next
                   Next
                   ' The HLS300A page's 平均差频 (52) and 平均压差 (57) boxes.
                   Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(5)
                   ' Slot 52 set to 1 and slot 57 set to 0 should show as CheckBox1 checked and
                   ' CheckBox4 clear.
                   IndataConfig(52) = 1
                   IndataConfig(57) = 0
                   Dim Page As Frm_Load300A = MainWindow.ShowPage(Of Frm_Load300A)()
                   Assert.Equal({True, False}, {Page.CheckBox1.Checked, Page.CheckBox4.Checked})
                   ' Flipping both boxes and then leaving the page should write 0 and 1 back.
                   Page.CheckBox1.Checked = False
                   Page.CheckBox4.Checked = True
                   Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(5)
                   Assert.Equal({0US, 1US}, {IndataConfig(52), IndataConfig(57)})
               End Sub)
    End Sub

    <Fact>
    Public Sub VoltagePageShowsThePercentAsVoltsOfTheRatedVoltage()
        UI.Run(Sub()
                   MainWindow.Open()
                   Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(0)
                   ' With 400 in slot 2 and 110 in slot 8, the view reads 110% of 400 V, that is
                   ' 440V.
                   IndataConfig(2) = 400
                   IndataConfig(8) = 110
                   Dim Page As Frm_GenAC_Volt = MainWindow.ShowPage(Of Frm_GenAC_Volt)()
                   Assert.Equal("110%(440V)", Page.EditConfig_1.CView)
                   ' Changing the rated voltage on EditConfig_10 updates the other editor's view
                   ' at once: 110% of 380 V is 418V.
                   Page.EditConfig_10.CValue = 380
                   Assert.Equal("110%(418V)", Page.EditConfig_1.CView)
               End Sub)
    End Sub

    <Fact>
    Public Sub ModelMenuLoadsTheModelsDefaultsAndPages()
        UI.Run(Sub()
                   MainWindow.Open()
                   Window.HLS300ToolStripMenuItem.PerformClick()
                   ' HLS300 loads 100 into the 功率调节限制 entry and HLS300A loads 300, so a model
                   ' change reloads the defaults.
                   Assert.Equal(100US, IndataConfig(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制))
                   Window.HLS300AToolStripMenuItem.PerformClick()
                   Assert.Equal(Model.HLS300A, ModelType)
                   Assert.Equal({False, False, True}, {Window.HLS300ToolStripMenuItem.Checked, Window.HLS300S0102ToolStripMenuItem.Checked, Window.HLS300AToolStripMenuItem.Checked})
                   Assert.Equal("HLS300A", Window.Label2.Text)
                   Assert.StartsWith("HLS300A V", Window.Text)
                   Assert.Equal(300US, IndataConfig(PY_LOADALLOCATE + Config_LoadAllocate.功率调节限制))
                   ' The load pages differ by model: HLS300A puts Frm_Load300A on node 4, while
                   ' S01 uses Frm_LoadS on node 3 and Frm_LoadAS on node 4.
                   Assert.Same(GetType(Frm_Load300A), Window.TreeView1.Nodes(4).Tag)
                   Window.HLS300S0102ToolStripMenuItem.PerformClick()
                   Assert.Equal(Model.HLS300_S01, ModelType)
                   Assert.Same(GetType(Frm_LoadS), Window.TreeView1.Nodes(3).Tag)
                   Assert.Same(GetType(Frm_LoadAS), Window.TreeView1.Nodes(4).Tag)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageMenuChangesTheWindowTheTreeThePageAndTheMessages()
        UI.Run(Sub()
                   MainWindow.Open()
                   Try
                       ' The English item changes LanguageSoft and, at once, the menu, the tree,
                       ' the page shown and the Info texts.
                       Window.EnglishToolStripMenuItem.PerformClick()
                       Assert.Equal(Language.英文, LanguageSoft)
                       Assert.Equal("File", Window.FileToolStripMenuItem.Text)
                       Assert.Equal("Timers", Window.TreeView1.Nodes(0).Text)
                       Assert.Equal("Timers", CType(fr, Frm_Timers).GroupBox1.Text)
                       Assert.Equal("Info", Info(info_Text.提示))
                       Dim Page As Frm_GenAC_Frequency = MainWindow.ShowPage(Of Frm_GenAC_Frequency)()
                       Assert.Equal("AC Generator Frequency", Page.GroupBox1.Text)
                       Using Options As New Frm_GenDC_Option
                           Options.Show()
                           Assert.Equal("DC Generator", Options.GroupBox1.Text)
                       End Using
                   Finally
                       ' Switching back in Finally leaves the shared window in Chinese for later
                       ' tests, as the two checks below confirm.
                       Window.ChineseToolStripMenuItem.PerformClick()
                   End Try
                   Assert.Equal("定时器", CType(fr, Frm_Timers).GroupBox1.Text)
                   Assert.Equal("文件", Window.FileToolStripMenuItem.Text)
               End Sub)
    End Sub
End Class
