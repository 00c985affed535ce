Imports System.IO

Public Class FileTests
    ''' <summary>
    ''' Each test process writes its files into its own temporary folder, named with its process id.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hls300-files-" & Process.GetCurrentProcess().Id)).FullName

    <Fact>
    Public Sub SaveFileStoresThePageShownAndRefusesOtherNames()
        UI.Run(Sub()
                   MainWindow.Open()
                   Window.HLS300AToolStripMenuItem.PerformClick()
                   ' EditConfig_1 on the timers page edits IndataConfig slot 0, so 1234 should
                   ' reach the saved file's third field.
                   CType(fr, Frm_Timers).EditConfig_1.CValue = 1234
                   Dim Name As String = Path.Combine(Folder, "saved.hgm")
                   Assert.True(SaveFile(Name))
                   ' The file is comma-separated quoted text: the model name, a version beginning
                   ' with V, then the config values starting with slot 0.
                   Dim Fields() As String = File.ReadAllText(Name).Split(","c)
                   Assert.Equal({"""HLS300A""", """1234"""}, {Fields(0), Fields(2)})
                   Assert.StartsWith("""V", Fields(1))
                   ' Empty pieces are dropped before counting, so the file must hold the model and
                   ' the version plus exactly PY_Total values.
                   Assert.Equal(2 + PY_Total, Fields.Count(Function(F) F.Length > 0))
                   Assert.False(SaveFile(Path.Combine(Folder, "saved.txt")))
                   Assert.False(File.Exists(Path.Combine(Folder, "saved.txt")))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenReadsASavedFileAndRefusesAnotherModelOrADamagedOne()
        UI.Run(Sub()
                   MainWindow.Open()
                   Window.HLS300S0102ToolStripMenuItem.PerformClick()
                   CType(fr, Frm_Timers).EditConfig_1.CValue = 321
                   Dim Saved As String = Path.Combine(Folder, "s01.hgm")
                   Assert.True(SaveFile(Saved))
                   ' The S01 values are copied before switching models, because choosing HLS300A
                   ' loads that model's defaults into IndataConfig.
                   Dim Values() As UShort = CType(IndataConfig.Clone(), UShort())
                   Window.HLS300AToolStripMenuItem.PerformClick()
                   ' Opening the file must bring back the model recorded in it, its values, the
                   ' editor's 321 and the S01 load page on tree node 3.
                   Window.OpenHgm(Saved)
                   Assert.Equal(Model.HLS300_S01, ModelType)
                   Assert.Equal(Values, IndataConfig)
                   Assert.Equal(321L, CType(fr, Frm_Timers).EditConfig_1.CValue)
                   Assert.Same(GetType(Frm_LoadS), Window.TreeView1.Nodes(3).Tag)

                   Dim Other As String = Path.Combine(Folder, "other.hgm")
                   ' This file has the same content, but its model name is unknown, so it should
                   ' be rejected as the wrong file type.
                   File.WriteAllText(Other, File.ReadAllText(Saved).Replace("""HLS300-S01""", """HLS400"""))
                   Dim Damaged As String = Path.Combine(Folder, "short.hgm")
                   File.WriteAllText(Damaged, File.ReadAllText(Saved).Substring(0, 60))
                   Window.HLS300AToolStripMenuItem.PerformClick()
                   Values = CType(IndataConfig.Clone(), UShort())
                   Window.OpenHgm(Other)
                   Window.OpenHgm(Damaged)
                   ' Each refused file shows exactly one message, answered by UI's watch timer,
                   ' and neither file changes the model or IndataConfig.
                   Assert.Equal({Info(info_Text.文件类型错误), Info(info_Text.打开文件时出错)}, UI.Shown.ToArray())
                   Assert.Equal(Model.HLS300A, ModelType)
                   Assert.Equal(Values, IndataConfig)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintWritesTheModelsSettingsInTheLanguageAndShowsThePreview()
        UI.Run(Sub()
                   MainWindow.Open()
                   Window.HLS300AToolStripMenuItem.PerformClick()
                   Window.EnglishToolStripMenuItem.PerformClick()
                   ' The stand-in printer (cups-pdf) puts each job into ~/PDF.
                   Dim Printed As New DirectoryInfo(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"))
                   ' Jobs already in the folder are counted, so the wait below ends only on a new
                   ' job.
                   Dim Jobs As Integer = If(Printed.Exists, Printed.GetFiles().Length, 0)
                   Dim Temp As String = Application.StartupPath & "\PrintConfigTemp.hgm"
                   Try
                       ' A temporary file that cannot be written is reported as a print error.
                       File.Delete(Temp)
                       ' Any old file is deleted first so that a directory can take its path; the
                       ' inner Finally removes it before the second print.
                       Directory.CreateDirectory(Temp)
                       Try
                           Window.PrintToolStripMenuItem.PerformClick()
                       Finally
                           Directory.Delete(Temp)
                       End Try
                       Assert.Equal({Info(info_Text.打印发生错误)}, UI.Shown.ToArray())
                       UI.Shown.Clear()
                       ' With the path free again, the print should reach its preview dialog, and
                       ' UI's watch presses that dialog's print button.
                       Window.PrintToolStripMenuItem.PerformClick()
                   Finally
                       ' Chinese is restored even when an assert fails, because later tests
                       ' compare Chinese texts.
                       Window.ChineseToolStripMenuItem.PerformClick()
                   End Try
                   Assert.Equal({"PrintPreviewDialog"}, UI.Shown.ToArray())
                   ' The job is printed after the preview closes, so messages are pumped until the
                   ' printer's folder holds more files than before.
                   UI.PumpUntil(Function()
                                    Printed.Refresh()
                                    Return Printed.Exists AndAlso Printed.GetFiles().Length > Jobs
                                End Function)
                   ' The temporary file stays behind after printing and holds the English settings
                   ' text, one setting per line.
                   Dim Lines() As String = File.ReadAllLines(Temp)
                   Assert.Equal("--------------Module--------------", Lines(0))
                   Assert.Contains("Open Pulse Output=3s", Lines)
                   Assert.Contains("AVR DOWN Output Content=" & Output_E(21), Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksAndSavesTheSettingsForTheNextStart()
        UI.Run(Sub()
                   MainWindow.Open()
                   Try
                       Window.ModAddrToolStripComboBox.SelectedIndex = 4
                       Window.EnglishToolStripMenuItem.PerformClick()
                       ' UI answers the exit question No by default, so this first Close must
                       ' leave the window open.
                       Window.Close()
                       Assert.True(Window.Visible)
                       ' Answering Yes to the exit question lets the next Close dispose the
                       ' window.
                       UI.Replies(Info(info_Text.退出)) = DialogResult.Yes
                       Dim First As FrmMain = Window
                       First.Close()
                       Assert.True(First.IsDisposed)
                       ' After the saved settings are reloaded and the language is put back to
                       ' Chinese, the new window can show English and address 5 (index 4 of a list
                       ' starting at 1) only if closing saved them.
                       HLS300.My.Settings.Reload()
                       LanguageSoft = Language.简体中文
                       MainWindow.Open()
                       Assert.Equal("5", Window.ModAddrToolStripComboBox.Text)
                       Assert.Equal("File", Window.FileToolStripMenuItem.Text)
                       Assert.Equal(ComPort, Window.ComPortToolStripComboBox.Text)
                   Finally
                       ' Resetting the settings and the two controls makes later tests start from
                       ' address 1 in Chinese.
                       HLS300.My.Settings.Reset()
                       Window.ModAddrToolStripComboBox.SelectedIndex = 0
                       Window.ChineseToolStripMenuItem.PerformClick()
                   End Try
               End Sub)
    End Sub
End Class
