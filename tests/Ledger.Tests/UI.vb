Imports System.Collections.Concurrent
Imports System.Threading
Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on the one thread that owns the program's forms, in a fresh working folder
''' holding the first-start data, and answers the program's modal boxes from a timer in order.
''' </summary>
Friend Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New ConcurrentQueue(Of Func(Of Form, Boolean))
    Private uiThread As Thread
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
                            act(f)
                            Return True
                        End Function)
    End Sub

    Function Click(ByVal f As Control, ByVal name As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Visible AndAlso (c.Name = name OrElse c.Text.Replace("&", "").Trim() = name) Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If Click(c, name) Then Return True
        Next
        Return False
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' The shared printer setup asks about the paper size when the test machine has a printer
        ' of another size: keep the printer's own size.
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal AndAlso f.Text = "Paper Size set incorrectly" Then Click(f, "No") : Exit Sub
        Next
        Dim nextOne As Func(Of Form, Boolean) = Nothing
        If Not answers.TryPeek(nextOne) Then Exit Sub
        ' Only the box opened last is answered.
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then top = f
        Next
        If top IsNot Nothing AndAlso nextOne(top) Then answers.TryDequeue(nextOne)
    End Sub

    ''' <summary>Calls a form's own handler, as its control's event does.</summary>
    Sub Fire(ByVal target As Object, ByVal handler As String, Optional ByVal sender As Object = Nothing)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {sender, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A new working folder with the first-start data (Util.fil naming company1 of "My Business"); the company folder
    ''' with catnames.fil (1 "Supplies", 101 "Sales"), invoice book A and bank 1 "Cheque Acc"; the
    ''' program's forms and start state are reset.
    ''' </summary>
    Sub Fresh()
        For Each prop As Reflection.PropertyInfo In GetType(Global.My.MyProject.MyForms).GetProperties()
            If prop.CanWrite Then prop.SetValue(Global.My.MyProject.Forms, Nothing)
        Next
        Dir = RunningProgram.NewWorkFolder()
        ChDir(Dir)
        NetPath = Dir & "/company1/" : computer = "1"
        ReDim cat0(153)
        cat0(1).catnam0 = "Supplies" : cat0(1).tag0 = "1" : cat0(1).catper0 = "0"
        cat0(101).catnam0 = "Sales" : cat0(101).tag0 = "1" : cat0(101).catper0 = "0"
        For i = 150 To 1 Step -1 : saveone("catnames.fil", 0, i, 2, catln) : Next
        CompSetup0 = New CompSetup With {.ivprelist0 = "A"}
        saveone("invSetup1.fil", 0, 1, 7, compsetupln)
        ReDim bank0(41)
        For i = 1 To 40 : bank0(i).bankname0 = "Bank" : bank0(i).reconlock0 = "0" : Next
        bank0(1).bankname0 = "Cheque Acc"
        For i = 1 To 40 : saveone("bank.fil", 40, i, 8, bkln) : Next
        tagCompany = 0 : loadedyear = 0 : tagbanknum = 0 : listreturn = 0 : newrec = 0 : banknum = 1 : banklistindex = 0
        pinSetup0 = New pinSetup : AllSetup0 = New AllSetup : recENDI = 0 : tempENDI = 0
    End Sub

    ''' <summary>Starts the program as its start does: abkform shown over the data, which holds this tax
    ''' year's deposit list for bank 1 (else a box opens the first list).</summary>
    Sub Start()
        loaddate() : TaxYearSet()
        If Not File.Exists(Company(taxyear & "DL01.led")) Then File.WriteAllText(Company(taxyear & "DL01.led"), Space(depln))
        Global.My.MyProject.Forms.abkform.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Transaction rec n of month d written with the program's record writer.</summary>
    Sub Trans(ByVal n As Integer, ByVal d As Date, ByVal cat As Integer, ByVal name As String, ByVal amount As Decimal, Optional ByVal bank As Integer = 1, Optional ByVal reconciled As String = "")
        temprec0 = New reccord With {.cat0 = Format(cat, "000"), .day0 = d.Day.ToString("00"), .mon0 = d.Month.ToString("00"), .year0 = d.Year.ToString,
            .nam0 = name, .dis0 = "", .inv0 = "", .chk0 = "CASH", .BANK0 = Format(bank, "00"), .bkrec0 = If(reconciled = "", "0", "1"), .RecTot0 = Format(amount, "0.00"),
            .RecPer0 = "0", .order0 = "", .remit0 = "", .deposit0 = "", .tax0 = "0", .crdate0 = d.ToString("yyyyMM"), .locktag0 = "0", .reconDate0 = reconciled,
            .AcctSuppNum0 = "00000", .bulkdep0 = "", .pay1tag0 = "0", .colltotrecnum0 = ""}
        saveone(d.ToString("MM-yyyy") & ".LG3", 0, n, 1, RCln)
    End Sub

    Function Company(ByVal file As String) As String
        Return Path.Combine(Dir, "company1", file)
    End Function

    Function Month0() As String
        Return Today.ToString("MM-yyyy")
    End Function
    ''' <summary>Answers the category dialog by picking category n, as Enter on its row does.</summary>
    Sub PickCategory(ByVal n As Integer)
        Answer("catform", Sub(f)
                              Dim cf = Global.My.MyProject.Forms.catform
                              For i = 0 To cf.catlist.Items.Count - 1
                                  If Val(cf.catlist.Items(i).Text) = n Then cf.catlist.Items(i).Focused = True : cf.catlist.Items(i).Selected = True
                              Next
                              Fire(cf, "selectbut_Click")
                          End Sub)
    End Sub

    ''' <summary>The record n of month file d read back with the program's reader.</summary>
    Function Rec(ByVal d As Date, ByVal n As Integer) As reccord
        loadone(d.ToString("MM-yyyy") & ".LG3", 0, n, 1, RCln)
        Return temprec0
    End Function

    ''' <summary>Answers the next box that asks for text (InputBox) with text, then OK.</summary>
    Sub AnswerText(ByVal text As String)
        answers.Enqueue(Function(f)
                            Dim box = f.Controls.OfType(Of TextBox).FirstOrDefault()
                            If box Is Nothing Then Return False
                            box.Text = text
                            Return Click(f, "OK")
                        End Function)
    End Sub

    ''' <summary>The pages the viewform's report gives, read from a PreviewPrintController.</summary>
    Function ReportPages() As Integer
        Dim pc As New Drawing.Printing.PreviewPrintController
        Dim doc = Global.My.MyProject.Forms.viewform.totalreport
        doc.PrintController = pc
        pageNum = 1 : J = 0
        doc.Print()
        Return pc.GetPreviewPageInfo().Length
    End Function

End Module
