Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test bodies on one STA thread, as the program runs on its one UI thread (the forms' default
''' instances are per thread), and answers the message boxes that a body raises.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    Private Answers As New Queue(Of DialogResult)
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

    ''' <summary>
    ''' Runs Body on the UI thread; each message box it shows is answered with the next of Replies
    ''' (Cancel once they run out).
    ''' </summary>
    Public Sub Run(ByVal Body As Action, ByVal ParamArray Replies() As DialogResult)
        Dim Err As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Shown.Clear()
                         Answers = New Queue(Of DialogResult)(Replies)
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
                Shown.Add(CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                F.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
                Exit For
            End If
        Next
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
