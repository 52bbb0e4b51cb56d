Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on the one thread that owns the program's forms, in a fresh working folder
''' holding the first-start data, and answers the program's modal boxes from a timer in order.
''' </summary>
Friend Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New ConcurrentQueue(Of Func(Of Form, Boolean))
    Private uiThread As Thread
    Private ReadOnly seen As New Collections.Generic.Dictionary(Of Form, Integer)
    Public Dir As String

    Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Dim t As New Windows.Forms.Timer With {.Interval = 100}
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
                         Fresh()
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     Application.DoEvents()
                     done.Set()
                 End Sub)
        Assert.True(done.WaitOne(90000), "timed out")
        Dim left As Func(Of Form, Boolean) = Nothing
        Dim unused As Integer = answers.Count
        Do While answers.TryDequeue(left) : Loop
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.True(unused = 0, unused & " expected box(es) never came up")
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
                            f.BeginInvoke(Sub() act(f))
                            Return True
                        End Function)
    End Sub

    Function Click(ByVal f As Control, ByVal name As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Visible AndAlso (c.Name = name OrElse c.Text.Replace("&", "").Trim() = name) Then
                ' Posted, so a box the click opens is answered by a later tick.
                c.BeginInvoke(New Action(AddressOf CType(c, Button).PerformClick))
                Return True
            End If
            If Click(c, name) Then Return True
        Next
        Return False
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim nextOne As Func(Of Form, Boolean) = Nothing
        If Not answers.TryPeek(nextOne) Then Exit Sub
        For Each f As Form In Application.OpenForms
            ' A box is answered once it has been up for a few ticks, not while it is still being shown.
            If Not (f.Visible AndAlso f.Modal) Then seen.Remove(f) : Continue For
            If Not seen.ContainsKey(f) Then seen(f) = 0
            seen(f) += 1
            If seen(f) > 3 AndAlso nextOne(f) Then
                seen.Remove(f)
                answers.TryDequeue(nextOne)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new working folder: Util.fil naming company 1 at company1/ on computer 1, the company folder
    ''' with an empty catnames.fil and a blank CrdSetup1.fil; the program's forms and
    ''' start state are reset.
    ''' </summary>
    Sub Fresh()
        For Each prop As Reflection.PropertyInfo In GetType(creditors.My.MyProject.MyForms).GetProperties()
            If prop.CanWrite Then prop.SetValue(creditors.My.MyProject.Forms, Nothing)
        Next
        ' Mono leaves disposed forms in its list of open forms, and its next modal loop trips on them.
        Dim open As ArrayList = CType(GetType(ReadOnlyCollectionBase).GetProperty("InnerList", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Application.OpenForms), ArrayList)
        For Each f As Form In open.ToArray()
            If f.IsDisposed Then open.Remove(f)
        Next
        Dir = Path.Combine(Path.GetTempPath(), "cred-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Dir, "company1"))
        ChDir(Dir)
        Utilfile0 = New Utilfil With {.serialNum0 = "", .ComputerNum0 = "1", .CompanyNum0 = "1", .memoCompanyNum0 = "1", .Bname10 = "Test Co", .Bpath10 = "company1/"}
        saveNoPath("Util.fil", 0, 1, 2, utln)
        File.WriteAllText(Path.Combine(Dir, "company1", "catnames.fil"), "")
        File.WriteAllText(Path.Combine(Dir, "company1", "CrdSetup1.fil"), Space(2048))
        tagCompany = 0 : AutoPayYN = 0 : emailCleantag = 0 : listreturn = 0 : CNT = 0 : mailSent = False
        pinSetup0 = New pinSetup : CompSetup0 = New CompSetup : AllSetup0 = New AllSetup
        NetPath = Dir & "/company1/" : computer = "1"
    End Sub

    ''' <summary>Starts the program as its start does: credform shown over the first-start data.</summary>
    Sub Start()
        creditors.My.MyProject.Forms.credform.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Supplier n (slot 2 up) written with the program's own record writer.</summary>
    Sub Supplier(ByVal n As Integer, ByVal name As String, Optional ByVal limit As String = "0", Optional ByVal email As String = "")
        ClearcustRecord()
        custrec0.custnum0 = CStr(n) : custrec0.name0 = name : custrec0.rate0 = "C" : custrec0.CredLimit0 = limit
        custrec0.email0 = email : custrec0.pointBAL0 = "0"
        saveone("Snamedata.bw3", 0, n, 10, custln)
    End Sub

    ''' <summary>Bill n of supplier s dated days from today, written with the program's record writer.</summary>
    Sub Bill(ByVal n As Integer, ByVal s As Integer, ByVal amount As Decimal, ByVal days As Integer, Optional ByVal auto As String = "0", Optional ByVal repeat As String = "0")
        Dim d As Date = Today.AddDays(days)
        temprec0 = New reccord With {.recnum0 = CStr(n), .cat0 = "001", .day0 = d.Day.ToString("00"), .mon0 = d.Month.ToString("00"), .year0 = d.Year.ToString,
            .nam0 = "Bill " & n, .dis0 = "", .inv0 = "INV" & n, .chk0 = "", .BANK0 = "1", .SupPay0 = "0", .RecTot0 = Format(amount, "0.00"), .RecPer0 = "0", .order0 = "",
            .remit0 = "", .deposit0 = "", .tax0 = Format(amount / 11, "0.00"), .crdate0 = "", .locktag0 = "0", .repeat0 = repeat, .supplier0 = CStr(s), .supplink0 = "0",
            .AutoDDuct0 = auto, .Age0 = "", .ArayRecNum0 = "", .PayReferance0 = "", .terms0 = "1", .spare0 = ""}
        saveone("credrec.led", 0, n, 1, RCln)
    End Sub

    Function Company(ByVal file As String) As String
        Return Path.Combine(Dir, "company1", file)
    End Function

    ''' <summary>The pages listForm's PrintDocument1 gives when utilform's K is answered: print, then leave.</summary>
    Function PrintedPages(ByVal print As Action) As Integer
        Dim pc As New Drawing.Printing.PreviewPrintController
        creditors.My.MyProject.Forms.listForm.PrintDocument1.PrintController = pc
        Answer("Printbut", "PExitbut")
        print()
        Return pc.GetPreviewPageInfo().Length
    End Function
End Module
