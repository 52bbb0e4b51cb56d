Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one thread that owns the Designer's forms, and answers the program's own
''' modal boxes (MsgBox, utilform, PasswordForm, PINDialog) from a timer, in the order given.
''' </summary>
Friend Module UI
    ''' <summary>
    ''' Test bodies are queued here and consumed one at a time, in order, by the single UI thread.
    ''' </summary>
    Private ReadOnly work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' These are the pending answers, oldest first. Each one returns True only when it handled the
    ''' form it was given.
    ''' </summary>
    Private ReadOnly answers As New ConcurrentQueue(Of Func(Of Form, Boolean))
    Private uiThread As Thread

    Sub Run(ByVal body As Action)
        ' The UI thread is created on the first call and reused by every later test. The assembly
        ' attribute above stops tests from running in parallel, so Run is never entered twice at
        ' once.
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      ' The timer is created on the UI thread, so it ticks there.
                                      ' A modal box's message loop keeps it firing while the body
                                      ' is blocked inside ShowDialog or MsgBox.
                                      Dim t As New Windows.Forms.Timer With {.Interval = 150}
                                      AddHandler t.Tick, AddressOf Tick
                                      t.Start()
                                      For Each a As Action In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            ' Windows Forms needs a single-threaded apartment.
            uiThread.SetApartmentState(ApartmentState.STA)
            ' A background thread does not keep the test process alive after the last test.
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        ' The body's exception is captured rather than let escape, so the consumer loop keeps
        ' running for later tests. DoEvents flushes pending messages before the waiting thread is
        ' released.
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     Application.DoEvents()
                     done.Set()
                 End Sub)
        Assert.True(done.WaitOne(60000), "timed out")
        Dim left As Func(Of Form, Boolean) = Nothing
        ' Answers no box used up are thrown away, so they cannot click something in the next test.
        Do While answers.TryDequeue(left) : Loop
        ' The exception is rethrown with its original stack trace, so xUnit reports the real
        ' failing line.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Queues clicks on buttons (by Name or Text) of the modal boxes that come up.</summary>
    Sub Answer(ParamArray buttons() As String)
        For Each b As String In buttons
            Dim name As String = b
            ' Each button name becomes its own queued answer, used up by one box in the order
            ' given.
            answers.Enqueue(Function(f) Click(f, name))
        Next
    End Sub

    ''' <summary>Queues an action on the modal form of that Name (Nothing: any) when it comes up.</summary>
    Sub Answer(ByVal formName As String, ByVal act As Action(Of Form))
        answers.Enqueue(Function(f)
                            ' When formName is Nothing, any form matches. Returning False leaves
                            ' the answer at the head of the queue for a later tick.
                            If formName IsNot Nothing AndAlso f.Name <> formName Then Return False
                            act(f)
                            Return True
                        End Function)
    End Sub

    Function Click(ByVal f As Control, ByVal name As String) As Boolean
        For Each c As Control In f.Controls
            ' A button matches by Name, or by Text with "&" removed and trimmed, so a button
            ' captioned "&OK" answers to "OK".
            If TypeOf c Is Button AndAlso (c.Name = name OrElse c.Text.Replace("&", "").Trim() = name) Then
                CType(c, Button).PerformClick()
                Return True
            End If
            ' The search goes depth-first into panels and other containers. The first matching
            ' button found is the only one clicked.
            If Click(c, name) Then Return True
        Next
        Return False
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim nextOne As Func(Of Form, Boolean) = Nothing
        ' Only the head of the queue is tried, so answers fire strictly in order and a later one
        ' never handles an earlier box.
        If Not answers.TryPeek(nextOne) Then Exit Sub
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal AndAlso nextOne(f) Then
                ' The answer is removed only after a form accepted it. Until then it is retried on
                ' every 150 ms tick.
                answers.TryDequeue(nextOne)
                Exit Sub
            End If
        Next
    End Sub
End Module
