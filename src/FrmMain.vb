''' <summary>
''' Hosts the configuration pages and drives communication with the module. A timer runs one
''' Main_Cycle step per tick and turns Com_Err and ComData_Err into the connection state, asking
''' once after each reconnection whether to read the configuration. The read and write menu commands
''' do no transfer themselves; they set the ComCmd flags RConfig and WConfig, which later cycles act
''' on. Pages are forms placed in PanelPage through fr, and loadTree rebuilds the tree for ModelType
''' and opens a page by selecting its first node. Before a model change, an opened file or new
''' defaults replace the data, fr is closed so the shown page stores its fields into the old data.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' Set by the power-share page while it is open, so Main_Cycle's step 2 also reads the 1300 block.
    ''' </summary>
    Public Read1300 As Boolean

    ''' <summary>
    ''' The address and port boxes show ModAddr and ComPort as they stand after SysInit and Works.
    ''' The timer is enabled last, so the first cycle finds the port already opened.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SysInit()
        Works()
        Linguister()
        ModAddrToolStripComboBox.Text = ModAddr
        ComPortToolStripComboBox.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        ' USB is listed after the system's serial ports as one more choice and reaches OpenCom
        ' through ComPort like a port name.
        ComPortToolStripComboBox.Items.Add("USB")
        ' If this text matches a list item the selection event may fire, but SetPort finds the
        ' name unchanged and does not reopen the port.
        ComPortToolStripComboBox.Text = ComPort
        ShowModel()
        loadTree()
        OpenCom()
        Timer1.Enabled = True
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MsgBox(Info(info_Text.退出), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Info(info_Text.提示)) = MsgBoxResult.No Then
            e.Cancel = True
        Else
            ' The page is closed before SaveConfig so the fields it stores on closing are part of
            ' what is saved.
            fr.Close()
            SaveConfig()
        End If
    End Sub

    ''' <summary>
    ''' One Main_Cycle step a tick. Its transfers and message boxes pump messages, so the timer is
    ''' stopped while it runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Main_Cycle()
        If Com_Err Or ComData_Err Then
            StateToolStripStatusLabel.Text = Info(info_Text.未连接)
            ' Any failed cycle sets FirstConnect, so the prompt below comes once each time the
            ' link returns, not on every good tick.
            FirstConnect = True
        Else
            StateToolStripStatusLabel.Text = Info(info_Text.已连接)
            If FirstConnect Then
                FirstConnect = False
                If MsgBox(Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Info(info_Text.提示)) = MsgBoxResult.Yes Then
                    ' Only a flag: the read itself runs in the following cycles.
                    ComCmd.RConfig = True
                End If
            End If
        End If
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes the model number the module reports, when the last poll succeeded and the number is
    ''' a known model.
    ''' </summary>
    Public Sub getModel()
        If ComData_Err Then Exit Sub
        ' A number outside the four listed models, such as 0, leaves ModelType as it was.
        Select Case RealTimeData(Monitor.控制器型号)
            Case Model.HLS300, Model.HLS300_S01, Model.HLS300_S02, Model.HLS300A
                ModelType = RealTimeData(Monitor.控制器型号)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the page list for ModelType in the language of LanguageSoft and opens the first page.
    ''' </summary>
    Public Sub loadTree()
        Dim Zh As Boolean = (LanguageSoft = Language.简体中文)
        ' Mono selects the next node as each is removed; none is selected first, so no page opens.
        TreeView1.SelectedNode = Nothing
        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add(IIf(Zh, "定时器", "Timers")).Tag = GetType(Frm_Timers)
        TreeView1.Nodes.Add(IIf(Zh, "发电机电压", "AC Voltage")).Tag = GetType(Frm_GenAC_Volt)
        TreeView1.Nodes.Add(IIf(Zh, "发电频率", "AC Frequency")).Tag = GetType(Frm_GenAC_Frequency)
        ' S01 and S02 share one pair of load pages. Every other model uses Frm_Load, and only
        ' HLS300A has its own power-share page. Each tag holds a Type that TreeView1_AfterSelect
        ' instantiates.
        If ModelType = Model.HLS300_S01 Or ModelType = Model.HLS300_S02 Then
            TreeView1.Nodes.Add(IIf(Zh, "负载", "Load")).Tag = GetType(Frm_LoadS)
            TreeView1.Nodes.Add(IIf(Zh, "功率均分", "Power Share")).Tag = GetType(Frm_LoadAS)
        Else
            TreeView1.Nodes.Add(IIf(Zh, "负载", "Load")).Tag = GetType(Frm_Load)
            TreeView1.Nodes.Add(IIf(Zh, "功率均分", "Power Share")).Tag = IIf(ModelType = Model.HLS300A, GetType(Frm_Load300A), GetType(Frm_LoadA))
        End If
        TreeView1.Nodes.Add(IIf(Zh, "校准", "Calibration")).Tag = GetType(Frm_CompanyJZ)
        ' Selecting the node raises AfterSelect, which closes the old page and opens the first
        ' one. The tree always has six nodes, with power share at index 4.
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    ''' <summary>
    ''' Closes the page shown, which stores its fields, and shows the node's page in the panel.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node Is Nothing Then Exit Sub
        fr.Close()
        fr = Activator.CreateInstance(e.Node.Tag)
        ' A form must stop being top level before it can be added to a panel's Controls.
        ' Borderless and docked, it then fills PanelPage.
        fr.TopLevel = False
        fr.FormBorderStyle = FormBorderStyle.None
        fr.Dock = DockStyle.Fill
        fr.AutoScroll = True
        PanelPage.Controls.Add(fr)
        fr.Show()
    End Sub

    Private Sub ReadConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadConfigToolStripMenuItem.Click
        ComCmd.RConfig = True
    End Sub

    Private Sub WriteConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteConfigToolStripMenuItem.Click
        If MsgBox(Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Yes Then
            ComCmd.WConfig = True
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        CancelFlag = 0
    End Sub

    Private Sub ModAddrToolStripComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModAddrToolStripComboBox.SelectedIndexChanged
        ModAddr = ModAddrToolStripComboBox.SelectedItem
    End Sub

    Private Sub ComPortToolStripComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortToolStripComboBox.SelectedIndexChanged
        ' Index -1 comes when the selection is cleared and is not a port to open.
        If ComPortToolStripComboBox.SelectedIndex >= 0 Then SetPort()
    End Sub

    ''' <summary>
    ''' A port name typed into the box is taken when the menu closes.
    ''' </summary>
    Private Sub ComToolStripMenuItem_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComToolStripMenuItem.DropDownClosed
        SetPort()
    End Sub

    Private Sub SetPort()
        ' Reopens only on a real change, so choosing the open port again or closing the menu
        ' unchanged leaves the link alone.
        If ComPortToolStripComboBox.Text <> ComPort Then
            ComPort = ComPortToolStripComboBox.Text
            OpenCom()
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then OpenHgm(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Opens a saved configuration and shows its model's pages with its values. The page shown
    ''' stores its fields first, so that closing it later does not overwrite what the file holds.
    ''' </summary>
    Public Sub OpenHgm(ByVal FileName As String)
        fr.Close()
        OpenFile(FileName)
        ShowModel()
        loadTree()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If SaveFile(SaveFileDialog1.FileName) Then
            MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Information, Info(info_Text.提示))
        Else
            MsgBox(Info(info_Text.文件保存失败), MsgBoxStyle.Exclamation, Info(info_Text.提示))
        End If
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        PrintData()
    End Sub

    Private Sub HLS300ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLS300ToolStripMenuItem.Click
        SetModel(Model.HLS300)
    End Sub

    Private Sub HLS300S0102ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLS300S0102ToolStripMenuItem.Click
        SetModel(Model.HLS300_S01)
    End Sub

    Private Sub HLS300AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLS300AToolStripMenuItem.Click
        SetModel(Model.HLS300A)
    End Sub

    ''' <summary>
    ''' Takes the model's factory defaults and shows its pages.
    ''' </summary>
    Private Sub SetModel(ByVal NewModel As Model)
        ' Closed first, so the page stores its fields into the old model's data and not over the
        ' defaults copied below.
        fr.Close()
        ModelType = NewModel
        ShowModel()
        IndataConfig_Init()
        ' The defaults go into IndataConfig from index 0, which must be at least as long as
        ' InitConfig. loadTree comes after, so the new pages show them.
        InitConfig.CopyTo(IndataConfig, 0)
        loadTree()
    End Sub

    Private Sub ChineseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChineseToolStripMenuItem.Click
        SetSoftLanguage(Language.简体中文, "zh-CN")
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        SetSoftLanguage(Language.英文, "en-US")
    End Sub

    Private Sub SetSoftLanguage(ByVal Lang As Language, ByVal CultureName As String)
        LanguageSoft = Lang
        ' The shown page gets the culture here. loadTree then rebuilds the tree in the new
        ' language and reopens the first page.
        LanguageHelper.SetLanguage(CultureName, fr)
        Linguister()
        loadTree()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            FileToolStripMenuItem.Text = "文件"
            OpenToolStripMenuItem.Text = "打开"
            SaveToolStripMenuItem.Text = "保存"
            PrintToolStripMenuItem.Text = "打印"
            ExitToolStripMenuItem.Text = "退出"
            ComToolStripMenuItem.Text = "通讯"
            ReadConfigToolStripMenuItem.Text = "读取配置"
            WriteConfigToolStripMenuItem.Text = "写入配置"
            ModelToolStripMenuItem.Text = "机型"
            LanguageToolStripMenuItem.Text = "语言"
            BtnCancel.Text = "取消"
        Else
            FileToolStripMenuItem.Text = "File"
            OpenToolStripMenuItem.Text = "Open"
            SaveToolStripMenuItem.Text = "Save"
            PrintToolStripMenuItem.Text = "Print"
            ExitToolStripMenuItem.Text = "Exit"
            ComToolStripMenuItem.Text = "Communication"
            ReadConfigToolStripMenuItem.Text = "Read Configuration"
            WriteConfigToolStripMenuItem.Text = "Write Configuration"
            ModelToolStripMenuItem.Text = "Model"
            LanguageToolStripMenuItem.Text = "Language"
            BtnCancel.Text = "Cancel"
        End If
        ChineseToolStripMenuItem.Checked = (LanguageSoft = Language.简体中文)
        ' The two items are always checked opposite each other, and any language other than 简体中文
        ' counts as English, as in the texts above.
        EnglishToolStripMenuItem.Checked = Not ChineseToolStripMenuItem.Checked
    End Sub
End Class
