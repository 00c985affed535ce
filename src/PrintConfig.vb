' Writes the configuration values in IndataConfig to a temporary text file as "name=value" lines,
' then shows that file in a maximised print preview. The text is grouped under section headings in
' Chinese or English, and some sections depend on the model. PrintData writes and closes the file
' before any print run starts. Each preview or printer run then goes BeginPrint (open the file,
' reset the page count), PrintPage once per page (read lines into two columns), and EndPrint
' (close the file). The module-level reader, font and page counter carry state between those three
' handlers.
Imports System.Drawing.Printing
Imports System.IO

Module PrintConfig

    ''' <summary>
    ''' Created once and reused by every PrintData call, so each call replaces the Document of the
    ''' same dialog.
    ''' </summary>
    Private PrintPreviewDialog1 As PrintPreviewDialog = New PrintPreviewDialog
    ''' <summary>
    ''' Disposed and recreated by each PrintData call; PrintPage uses it both to draw and to measure
    ''' line height.
    ''' </summary>
    Private printFont As Font
    ''' <summary>
    ''' Opened by BeginPrint, read by PrintPage and closed by EndPrint. Each run reopens it because
    ''' the preview has already read to the end.
    ''' </summary>
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Counted up per page and reset to 0 by BeginPrint, so the printer run numbers its pages from
    ''' 1 again after the preview.
    ''' </summary>
    Private PageNum As Int32
    ''' <summary>
    ''' Mono's preview dialog has a tool bar whose first button, print, does nothing there.
    ''' </summary>
    Private WithEvents PreviewBar As ToolBar


    Public Sub PrintData()

        Dim W As StreamWriter
        Dim ErrInfo As Exception
        Dim FilePath As String
        Dim pd As PrintDocument

        ' BeginPrint rebuilds this same path, so the two must stay the same for the printout to
        ' read what was written here.
        FilePath = Application.StartupPath & "\PrintConfigTemp.hgm"
        Try
            ' Append is False, so each call overwrites the previous file instead of adding to it.
            W = My.Computer.FileSystem.OpenTextFileWriter(FilePath, False)
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True

            GetPrintName()

            If LanguageSoft = Language.简体中文 Then
                W.WriteLine("--------------模块设置--------------")
            Else
                W.WriteLine("--------------Module--------------")
            End If

            ' Entries inside model checks appear only for those models. For example, index 79 is
            ' listed only for HLS300A, while 80 and 83 are listed for every model.
            If ModelType = Model.HLS300A Then
                W.WriteLine(GetName(79) & "=" & CStr(IndataConfig(79)))
            End If

            W.WriteLine(GetName(80) & "=" & CStr(IndataConfig(80)))
            W.WriteLine(GetName(83) & "=" & CStr(IndataConfig(83)))
            W.WriteLine(" ")

            If LanguageSoft = Language.简体中文 Then
                W.WriteLine("--------------定时器--------------")
            Else
                W.WriteLine("--------------Timers--------------")
            End If

            ' Each line is the GetName label, "=", the value and a unit suffix. For example, a
            ' value of 30 at index 0 prints as "...=30s".
            W.WriteLine(GetName(0) & "=" & CStr(IndataConfig(0)) & "s")
            W.WriteLine(" ")

            '发电机系统
            If LanguageSoft = Language.简体中文 Then
                W.WriteLine("--------------发电机--------------")
                ' Index 1 is shown through a language-specific lookup instead of CStr, so the text
                ' depends on LanguageSoft as well as the value.
                W.WriteLine(GetName(1) & "=" & ACSystem_C(IndataConfig(1)))

            Else
                W.WriteLine("--------------AC Generator--------------")
                W.WriteLine(GetName(1) & "=" & ACSystem_E(IndataConfig(1)))

            End If

            ' Yes/no settings go through GetEnable, which treats only 1 as enabled.
            W.WriteLine(GetName(23) & "=" & GetEnable(IndataConfig(23)))
            W.WriteLine(GetName(24) & "=" & GetEnable(IndataConfig(24)))
            W.WriteLine(" ")

            W.WriteLine(GetName(2) & "=" & CStr(IndataConfig(2)) & "V")
            W.WriteLine(GetName(7) & "=" & GetEnable(IndataConfig(7)))
            W.WriteLine(GetName(8) & "=" & CStr(IndataConfig(8)) & "%")
            W.WriteLine(GetName(9) & "=" & CStr(IndataConfig(9)) & "%")
            W.WriteLine(GetName(10) & "=" & CStr(IndataConfig(10)) & "s")
            W.WriteLine(GetName(11) & "=" & GetEnable(IndataConfig(11)))
            W.WriteLine(GetName(12) & "=" & CStr(IndataConfig(12)) & "%")
            W.WriteLine(GetName(13) & "=" & CStr(IndataConfig(13)) & "%")
            W.WriteLine(GetName(14) & "=" & CStr(IndataConfig(14)) & "s")
            W.WriteLine(" ")

            W.WriteLine(GetName(4) & "=" & GetEnable(IndataConfig(4)))
            W.WriteLine(GetName(5) & "=" & CStr(IndataConfig(5)) & "V")
            W.WriteLine(GetName(6) & "=" & CStr(IndataConfig(6)) & "V")
            W.WriteLine(" ")

            W.WriteLine(GetName(15) & "=" & GetEnable(IndataConfig(15)))
            W.WriteLine(GetName(16) & "=" & CStr(IndataConfig(16)) & "%")
            W.WriteLine(GetName(17) & "=" & CStr(IndataConfig(17)) & "%")
            W.WriteLine(GetName(18) & "=" & CStr(IndataConfig(18)) & "s")
            W.WriteLine(GetName(19) & "=" & GetEnable(IndataConfig(19)))
            W.WriteLine(GetName(20) & "=" & CStr(IndataConfig(20)) & "%")
            W.WriteLine(GetName(21) & "=" & CStr(IndataConfig(21)) & "%")
            W.WriteLine(GetName(22) & "=" & CStr(IndataConfig(22)) & "s")
            W.WriteLine(" ")

            '负载
            If LanguageSoft = Language.简体中文 Then
                W.WriteLine("--------------负载--------------")
            Else
                W.WriteLine("--------------Load--------------")
            End If

            W.WriteLine(GetName(25) & "=" & CStr(IndataConfig(25)))
            W.WriteLine(GetName(26) & "=" & CStr(IndataConfig(26)) & "A")
            W.WriteLine(GetName(27) & "=" & CStr(IndataConfig(27)) & "KW")
            W.WriteLine(GetName(29) & "=" & CStr(IndataConfig(29)) & "%")
            W.WriteLine(GetName(30) & "=" & CStr(IndataConfig(30)) & "s")
            W.WriteLine(GetName(31) & "=" & CStr(IndataConfig(31)) & "%")
            W.WriteLine(GetName(32) & "=" & CStr(IndataConfig(32)) & "s")
            W.WriteLine(GetName(33) & "=" & CStr(IndataConfig(33)) & "%")
            W.WriteLine(GetName(34) & "=" & CStr(IndataConfig(34)) & "s")
            W.WriteLine(GetName(35) & "=" & CStr(IndataConfig(35)) & "%")
            W.WriteLine(GetName(36) & "=" & CStr(IndataConfig(36)) & "s")

            ' Indices 37, 38 and 41 to 42 are skipped here and written below only for HLS300A.
            W.WriteLine(GetName(39) & "=" & CStr(IndataConfig(39)) & "%")
            W.WriteLine(GetName(40) & "=" & CStr(IndataConfig(40)) & "s")

            If ModelType = Model.HLS300A Then
                W.WriteLine(GetName(28) & "=" & CStr(IndataConfig(28)) & "KW")
                W.WriteLine(GetName(37) & "=" & CStr(IndataConfig(37)) & "%")
                W.WriteLine(GetName(38) & "=" & CStr(IndataConfig(38)) & "s")

                W.WriteLine(GetName(41) & "=" & CStr(IndataConfig(41)) & "%")
                W.WriteLine(GetName(42) & "=" & CStr(IndataConfig(42)) & "s")
            End If
            W.WriteLine(" ")

            '功率均分
            If LanguageSoft = Language.简体中文 Then
                W.WriteLine("--------------功率均分--------------")
            Else
                W.WriteLine("--------------Power Share--------------")
            End If

            W.WriteLine(GetName(47) & "=" & CStr(IndataConfig(47)) & "%")
            W.WriteLine(GetName(48) & "=" & CStr(IndataConfig(48)) & "%")
            W.WriteLine(GetName(49) & "=" & CStr(IndataConfig(49)) & "s")

            W.WriteLine(GetName(51) & "=" & CStr(IndataConfig(51)) & "%")
            ' Index 51 is written before 50, so the printed order differs from the index order.
            W.WriteLine(GetName(50) & "=" & CStr(IndataConfig(50)) & "%")

            W.WriteLine(GetName(52) & "=" & GetEnable(IndataConfig(52)))
            ' The stored value is in tenths. For example, 125 divided by 10 and formatted "0.0"
            ' prints as "12.5%".
            W.WriteLine(GetName(53) & "=" & Format((IndataConfig(53) / 10), "0.0") & "%")

            ' There are three branches. HLS300 and HLS300A get their own lists, and both print 61
            ' in tenths as Hz. Any other model gets only two fixed imbalance lines built from
            ' indices 54 and 55.
            If ModelType = Model.HLS300 Then
                W.WriteLine(GetName(58) & "=" & CStr(IndataConfig(58)) & "ms")
                W.WriteLine(GetName(59) & "=" & CStr(IndataConfig(59)))
                W.WriteLine(GetName(60) & "=" & CStr(IndataConfig(60)) & "%")
                W.WriteLine(GetName(61) & "=" & Format((IndataConfig(61) / 10), "0.0") & "Hz")
                W.WriteLine(GetName(62) & "=" & CStr(IndataConfig(62)) & "%")
                W.WriteLine(GetName(63) & "=" & Format((IndataConfig(63) / 10), "0.0") & "%")

                W.WriteLine(GetName(72) & "=" & CStr(IndataConfig(72)))
                W.WriteLine(GetName(73) & "=" & CStr(IndataConfig(73)))
                W.WriteLine(GetName(74) & "=" & CStr(IndataConfig(74)))
                W.WriteLine(GetName(75) & "=" & CStr(IndataConfig(75)))

                W.WriteLine(GetName(77) & "=" & CStr(IndataConfig(77)))
                W.WriteLine(GetName(78) & "=" & CStr(IndataConfig(78)) & "s")
            Else
                If ModelType = Model.HLS300A Then
                    W.WriteLine(GetName(58) & "=" & CStr(IndataConfig(58)) & "ms")
                    W.WriteLine(GetName(59) & "=" & CStr(IndataConfig(59)))
                    W.WriteLine(GetName(60) & "=" & CStr(IndataConfig(60)) & "%")
                    W.WriteLine(GetName(61) & "=" & Format((IndataConfig(61) / 10), "0.0") & "Hz")
                    W.WriteLine(GetName(62) & "=" & CStr(IndataConfig(62)) & "%")
                    W.WriteLine(GetName(63) & "=" & Format((IndataConfig(63) / 10), "0.0") & "%")

                    ' For HLS300A, indices 54 and 55 print with GetName labels and no unit. The
                    ' fallback branch below prints the same two indices with fixed labels and "%"
                    ' and "s" units.
                    W.WriteLine(GetName(54) & "=" & CStr(IndataConfig(54)))
                    W.WriteLine(GetName(55) & "=" & CStr(IndataConfig(55)))
                    W.WriteLine(GetName(56) & "=" & CStr(IndataConfig(56)) & "%")
                    W.WriteLine(GetName(57) & "=" & CStr(IndataConfig(57)))

                    W.WriteLine(GetName(64) & "=" & CStr(IndataConfig(64)) & "ms")
                    W.WriteLine(GetName(65) & "=" & CStr(IndataConfig(65)))
                    W.WriteLine(GetName(66) & "=" & CStr(IndataConfig(66)) & "±" & "%")
                    W.WriteLine(GetName(67) & "=" & CStr(IndataConfig(67)) & "±" & "%")
                    W.WriteLine(GetName(68) & "=" & CStr(IndataConfig(68)) & "%")
                    W.WriteLine(GetName(69) & "=" & Format((IndataConfig(69) / 10), "0.0") & "%")
                    W.WriteLine(GetName(70) & "=" & CStr(IndataConfig(70)))
                    W.WriteLine(GetName(71) & "=" & Format((IndataConfig(71) / 10), "0.0") & "%")

                    W.WriteLine(GetName(72) & "=" & CStr(IndataConfig(72)))
                    W.WriteLine(GetName(73) & "=" & CStr(IndataConfig(73)))
                    W.WriteLine(GetName(74) & "=" & CStr(IndataConfig(74)))
                    W.WriteLine(GetName(75) & "=" & CStr(IndataConfig(75)))
                    W.WriteLine(GetName(76) & "=" & CStr(IndataConfig(76)))
                    W.WriteLine(GetName(77) & "=" & CStr(IndataConfig(77)))
                    W.WriteLine(GetName(78) & "=" & CStr(IndataConfig(78)) & "s")
                Else
                    If LanguageSoft = Language.简体中文 Then
                        '负载分配不平衡百分比
                        '负载分配不平衡延时
                        W.WriteLine("负载分配不平衡百分比=" & CStr(IndataConfig(54)) & "%")
                        W.WriteLine("负载分配不平衡延时=" & CStr(IndataConfig(55)) & "s")
                    Else
                        W.WriteLine("Imbalance Loading Ratio=" & CStr(IndataConfig(54)) & "%")
                        W.WriteLine("Imbalance Loading Delay=" & CStr(IndataConfig(55)) & "s")
                    End If
                End If
            End If
            W.WriteLine(" ")

            '输出口
            If ModelType = Model.HLS300 Or ModelType = Model.HLS300A Then
                If LanguageSoft = Language.简体中文 Then
                    W.WriteLine("--------------输出口--------------")
                Else
                    W.WriteLine("--------------Output--------------")
                End If
                If LanguageSoft = Language.简体中文 Then

                    ' Outputs come in pairs: even indices go through OutputAv_* and odd indices
                    ' through Output_*. HLS300A adds the pairs 90/91 and 92/93.
                    W.WriteLine(GetName(84) & "=" & OutputAv_C(IndataConfig(84)))
                    W.WriteLine(GetName(85) & "=" & Output_C(IndataConfig(85)))

                    W.WriteLine(GetName(86) & "=" & OutputAv_C(IndataConfig(86)))
                    W.WriteLine(GetName(87) & "=" & Output_C(IndataConfig(87)))

                    W.WriteLine(GetName(88) & "=" & OutputAv_C(IndataConfig(88)))
                    W.WriteLine(GetName(89) & "=" & Output_C(IndataConfig(89)))

                    If ModelType = Model.HLS300A Then
                        W.WriteLine(GetName(90) & "=" & OutputAv_C(IndataConfig(90)))
                        W.WriteLine(GetName(91) & "=" & Output_C(IndataConfig(91)))

                        W.WriteLine(GetName(92) & "=" & OutputAv_C(IndataConfig(92)))
                        W.WriteLine(GetName(93) & "=" & Output_C(IndataConfig(93)))
                    End If
                Else
                    W.WriteLine(GetName(84) & "=" & OutputAv_E(IndataConfig(84)))
                    W.WriteLine(GetName(85) & "=" & Output_E(IndataConfig(85)))

                    W.WriteLine(GetName(86) & "=" & OutputAv_E(IndataConfig(86)))
                    W.WriteLine(GetName(87) & "=" & Output_E(IndataConfig(87)))

                    W.WriteLine(GetName(88) & "=" & OutputAv_E(IndataConfig(88)))
                    W.WriteLine(GetName(89) & "=" & Output_E(IndataConfig(89)))

                    If ModelType = Model.HLS300A Then
                        W.WriteLine(GetName(90) & "=" & OutputAv_E(IndataConfig(90)))
                        W.WriteLine(GetName(91) & "=" & Output_E(IndataConfig(91)))

                        W.WriteLine(GetName(92) & "=" & OutputAv_E(IndataConfig(92)))
                        W.WriteLine(GetName(93) & "=" & Output_E(IndataConfig(93)))
                    End If
                End If
            End If

        Catch ex As Exception
            '打印失败
            MsgBox(Info(info_Text.打印发生错误))
            ' The Finally block still runs before the exit, so the partly written file is closed
            ' and no preview is shown for it.
            Exit Sub
        Finally
            ' W stays Nothing when opening the file threw, which is why it is checked before
            ' Close.
            If W IsNot Nothing Then W.Close()
        End Try

        Try
            ' The previous print's document and font are released before they are replaced.
            If PrintPreviewDialog1.Document IsNot Nothing Then PrintPreviewDialog1.Document.Dispose()
            If printFont IsNot Nothing Then printFont.Dispose()
            ' A new document for each call means the handlers below are attached to a fresh object
            ' and never build up across calls.
            pd = New PrintDocument
            printFont = New Font("Arial", 10)

            AddHandler pd.BeginPrint, AddressOf pd_BeginPrint
            AddHandler pd.EndPrint, AddressOf pd_EndPrint
            AddHandler pd.PrintPage, AddressOf pd_PrintPage

            PrintPreviewDialog1.Document = pd
            ' A Zoom of 1 shows the page at 100%.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            ' The search runs only until a ToolBar is found. Assigning the WithEvents field is
            ' what connects PreviewBar_ButtonClick. If no ToolBar exists, the field stays Nothing
            ' and the search repeats on the next call.
            If PreviewBar Is Nothing Then PreviewBar = PrintPreviewDialog1.Controls.OfType(Of ToolBar)().FirstOrDefault()

            ' The modal preview renders the document, so BeginPrint, PrintPage and EndPrint run
            ' here before the dialog returns.
            PrintPreviewDialog1.ShowDialog()

        Catch ErrInfo
            ' If a run failed between BeginPrint and EndPrint, the reader may still be open, so it
            ' is closed here.
            If streamToPrint IsNot Nothing Then streamToPrint.Close()

            '打印发生错误
            MsgBox(Info(info_Text.打印发生错误))
        End Try
    End Sub

    Private Sub PreviewBar_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles PreviewBar.ButtonClick
        ' Only the first button is handled; the others keep the dialog's own behaviour.
        If e.Button Is PreviewBar.Buttons(0) Then
            ' The preview left its own controller on the document, which would render it again.
            PrintPreviewDialog1.Document.PrintController = New StandardPrintController
            ' This starts a complete new run, BeginPrint through EndPrint, which reopens the file.
            ' EndPrint's completion message appears only when this run goes to a printer.
            PrintPreviewDialog1.Document.Print()
        End If
    End Sub

    '打印开始
    Private Sub pd_BeginPrint(ByVal sender As Object, ByVal ev As PrintEventArgs)
        PageNum = 0
        ' The file is reopened from the start for each run, so the preview and the later print
        ' both get every line.
        streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigTemp.hgm")
    End Sub

    '打印完毕
    Private Sub pd_EndPrint(ByVal sender As Object, ByVal ev As PrintEventArgs)
        ' Closing here frees the temporary file so the next PrintData can overwrite it.
        streamToPrint.Close()

        ' Both checks are needed: preview runs and cancelled jobs end without the completion
        ' message.
        If ev.PrintAction = PrintAction.PrintToPrinter Then
            If ev.Cancel = False Then
                '打印完毕
                MsgBox(Info(info_Text.打印完毕), MsgBoxStyle.Information, Info(info_Text.提示))
            End If
        End If
    End Sub

    '这里开始打印
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim nLine As Int32 = 0
        Dim nLinesPerPage As Int32 = 0
        Dim nLine_Y As Single = 0
        Dim line_X As Single
        Dim line_Y As Single
        Dim line As String = Nothing

        ' Text starts 20 units left of and 50 units above the margin corner, so the printout runs
        ' slightly outside the margins.
        line_X = ev.MarginBounds.Left - 20
        line_Y = ev.MarginBounds.Top - 50

        ' This gives the line count for two columns. For example, a margin height of 900 and a
        ' font height of 15.5 give CInt(58.06) = 58, plus 2 is 60, times 2 is 120 lines, or 60 per
        ' column. The result is always even, so half of it is a whole number.
        nLinesPerPage = 2 * (CInt((ev.MarginBounds.Height) / printFont.GetHeight(ev.Graphics)) + 2)

        PageNum += 1

        Using TitleFont As New Font("Arial", 14)
            ' The title sits at a fixed y of 10 regardless of margins, and Using disposes its font
            ' after this page.
            ev.Graphics.DrawString(ModName & " Config", TitleFont, Brushes.Black, line_X, 10)
        End Using
        ' The x position is the margin width minus 50, measured from the page edge and not from
        ' the left margin.
        ev.Graphics.DrawString("Page:" & PageNum, printFont, Brushes.Black, ev.MarginBounds.Width - 50, 30)

        ' The loop stops at the page's line count or at end of file, whichever comes first.
        While nLine < (nLinesPerPage)
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            ' The first half of the lines fills the left column. For example, with 120 lines,
            ' nLine 60 is the first line of the right column and restarts at the top y.
            If (nLine < nLinesPerPage / 2) Then
                ' Lines are spaced one unit more than the font height.
                nLine_Y = line_Y + nLine * (printFont.GetHeight(ev.Graphics) + 1)
                ev.Graphics.DrawString(line, printFont, Brushes.Black, line_X, nLine_Y)
            Else
                nLine_Y = line_Y + (nLine - (nLinesPerPage / 2)) * (printFont.GetHeight(ev.Graphics) + 1)
                ' The second column is a fixed 350 units to the right of the first.
                ev.Graphics.DrawString(line, printFont, Brushes.Black, line_X + 350, nLine_Y)
            End If

            nLine += 1

        End While

        ' EndOfStream decides whether another page follows. If the last line was read exactly at a
        ' page's limit, no empty extra page is requested.
        If (Not (streamToPrint.EndOfStream)) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Only 1 gives the enabled text. Zero and every other value give the disabled text in the
    ''' current language.
    ''' </summary>
    Private Function GetEnable(ByVal N As UInt16) As String
        If LanguageSoft = Language.简体中文 Then
            If N = 1 Then
                GetEnable = "使能"
            Else
                GetEnable = "不使能"
            End If
        Else
            If N = 1 Then
                GetEnable = "Enable"
            Else
                GetEnable = "Disable"
            End If
        End If
    End Function

End Module
