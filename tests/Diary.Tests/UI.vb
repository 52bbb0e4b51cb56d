Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one thread that owns the Diary's forms, and answers the program's own
''' modal boxes (MsgBox, InputBox, PrintDialog, custForm, PasswordForm) from a timer, in the order given.
''' </summary>
Friend Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New ConcurrentQueue(Of Func(Of Form, Boolean))
    Private uiThread As Thread

    Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Dim t As New Windows.Forms.Timer With {.Interval = 150}
                                      AddHandler t.Tick, AddressOf Tick
                                      t.Start()
                                      For Each a As Action In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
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
        Do While answers.TryDequeue(left) : Loop
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Queues clicks on buttons (by Name or Text) of the modal boxes that come up.</summary>
    Sub Answer(ParamArray buttons() As String)
        For Each b As String In buttons
            Dim name As String = b
            answers.Enqueue(Function(f) Click(f, name))
        Next
    End Sub

    ''' <summary>Queues an action on the modal form of that Name when it comes up.</summary>
    Sub Answer(ByVal formName As String, ByVal act As Action(Of Form))
        answers.Enqueue(Function(f)
                            If f.Name <> formName Then Return False
                            act(f)
                            Return True
                        End Function)
    End Sub

    ''' <summary>Queues typing text into the next modal box (an InputBox) and pressing OK.</summary>
    Sub AnswerText(ByVal text As String)
        answers.Enqueue(Function(f)
                            Dim box As TextBox = FindBox(f)
                            If box Is Nothing Then Return False
                            box.Text = text
                            Return Click(f, "OK")
                        End Function)
    End Sub

    ''' <summary>Queues OK on the print dialog with one copy.</summary>
    Sub AnswerPrint()
        Answer("", Sub(f)
                       SetCopies(f)
                       Click(f, "OK")
                   End Sub)
    End Sub

    Private Sub SetCopies(ByVal c As Control)
        For Each k As Control In c.Controls
            If TypeOf k Is NumericUpDown Then CType(k, NumericUpDown).Value = 1
            SetCopies(k)
        Next
    End Sub

    Private Function FindBox(ByVal c As Control) As TextBox
        For Each k As Control In c.Controls
            If TypeOf k Is TextBox Then Return CType(k, TextBox)
            Dim t As TextBox = FindBox(k)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    Function Click(ByVal f As Control, ByVal name As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso (c.Name = name OrElse c.Text.Replace("&", "").Trim() = name) Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If Click(c, name) Then Return True
        Next
        Return False
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim nextOne As Func(Of Form, Boolean) = Nothing
        ' Printing's A4 question comes when Mono reads the PDF queue's page size as Custom: keep it.
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Text.StartsWith("Paper") Then Click(f, "No") : Exit Sub
        Next
        If Not answers.TryPeek(nextOne) Then Exit Sub
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal AndAlso nextOne(f) Then
                answers.TryDequeue(nextOne)
                Exit Sub
            End If
        Next
    End Sub
End Module
