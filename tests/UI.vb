Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test bodies on one STA thread, as the program runs on its one UI thread (the forms' default
''' instances are per thread), and answers the message boxes and password prompts they raise.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>Replies by message text; any other box is answered No.</summary>
    Public ReadOnly Replies As New Dictionary(Of String, DialogResult)
    ''' <summary>What the InPW prompt is answered with.</summary>
    Public Password As String
    Private WithEvents Watch As Windows.Forms.Timer

    Private Function StartWorker() As Thread
        Dim T As New Thread(Sub()
                                Watch = New Windows.Forms.Timer With {.Interval = 50}
                                For Each A As Action In Work.GetConsumingEnumerable()
                                    A()
                                Next
                            End Sub)
        T.IsBackground = True
        T.SetApartmentState(ApartmentState.STA)
        T.Start()
        Return T
    End Function

    Public Sub Run(ByVal Body As Action)
        Dim Err As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Shown.Clear()
                         Replies.Clear()
                         Watch.Enabled = True
                         Try
                             Body()
                         Catch ex As Exception
                             Err = ex
                         End Try
                         Watch.Enabled = False
                         Done.Set()
                     End Sub)
            Done.Wait()
        End Using
        If Err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Err).Throw()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each F As Form In Application.OpenForms
            If F.Modal AndAlso F.GetType.Name = "MessageBoxForm" Then
                Dim Text As String = CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                Shown.Add(Text)
                F.DialogResult = If(Replies.ContainsKey(Text), Replies(Text), DialogResult.No)
                Exit For
            ElseIf F.Modal AndAlso TypeOf F Is PrintPreviewDialog Then
                Shown.Add(F.GetType.Name)
                ' Presses the print button on the preview's tool bar.
                For Each Bar As ToolBar In F.Controls.OfType(Of ToolBar)()
                    Bar.GetType.GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {New ToolBarButtonClickEventArgs(Bar.Buttons(0))})
                Next
                F.Close()
                Exit For
            ElseIf F.Modal AndAlso TypeOf F Is InPW Then
                CType(F, InPW).TextBox1.Text = Password
                CType(F, InPW).BtnOK.PerformClick()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Pumps messages until Condition holds, or fails after Seconds.</summary>
    Public Sub PumpUntil(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 15)
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Until Then Throw New TimeoutException("condition not reached")
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Pumps messages for a while, as the program's idle loop does.</summary>
    Public Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub
End Module
