Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on one UI thread, as the menu runs, and answers the dialogs the menu opens:
''' a message box is recorded and confirmed (or given the next queued answer), any other modal form
''' gets the next queued action.
''' </summary>
Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of Action(Of Form))
    Private driver As Windows.Forms.Timer

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread; alone: on a thread of its own, for a job that ends the
    ''' menu (Application.Exit ends the message loop of its thread).</summary>
    Public Sub Run(ByVal body As Action, Optional ByVal alone As Boolean = False)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Dim job As Action = Sub()
                                Try
                                    If driver Is Nothing Or alone Then
                                        driver = New Windows.Forms.Timer With {.Interval = 200}
                                        AddHandler driver.Tick, AddressOf Answer
                                        driver.Start()
                                    End If
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                If alone Then driver = Nothing
                                done.Set()
                            End Sub
        If alone Then
            Dim t As New Thread(Sub() job())
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
        Else
            work.Add(job)
        End If
        If Not done.Wait(60000) Then Throw New TimeoutException("the UI thread is still busy")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(If(TypeOf err Is TargetInvocationException, err.InnerException, err)).Throw()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not (f.Visible AndAlso f.Modal) Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                If Answers.Count = 0 Then f.DialogResult = DialogResult.OK Else Answers.Dequeue()(f)
            ElseIf Answers.Count > 0 Then
                Answers.Dequeue()(f)
            ElseIf f.GetType().Name = "ThreadExceptionDialog" Then
                Messages.Add("unhandled exception")
                f.DialogResult = DialogResult.Abort
            End If
        Next
    End Sub

    ''' <summary>Calls a handler of the program by name with (sender, e).</summary>
    Public Sub Handler(ByVal target As Object, ByVal name As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {If(sender, target), If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Raises a control's event (OnClick, OnLeave, ...) so that the joined handlers run.</summary>
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Gives every unset String field of a record " " (Mono's FilePut writes Nothing and "" as NULs).</summary>
    Public Function Blank(Of T)(ByVal rec As T) As T
        Dim box As Object = rec
        For Each fi As FieldInfo In GetType(T).GetFields()
            If fi.FieldType Is GetType(String) AndAlso fi.GetValue(box) Is Nothing Then fi.SetValue(box, " ")
        Next
        Return DirectCast(box, T)
    End Function

    ''' <summary>Pumps messages for ms milliseconds.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub
End Module
