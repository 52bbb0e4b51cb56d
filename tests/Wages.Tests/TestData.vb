<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A company made for each test in a temporary working folder, written through the program's own
''' record routines: the first-start data, tax scale 2 and 4 tables, a Medicare table and one
''' employee paid at rate 1 on scale 2.
''' </summary>
Friend Module TestData
    ' ATO weekly scale 2 (tax-free threshold claimed): weekly income below, a, b
    Public ReadOnly Scale2 As Decimal(,) = {{361, 0, 0}, {500, 0.16D, 57.8462D}, {625, 0.26D, 107.8462D}, {721, 0.18D, 57.8462D},
        {865, 0.189D, 64.3365D}, {1282, 0.3227D, 180.0385D}, {2596, 0.32D, 176.5769D}, {3653, 0.39D, 358.3077D}, {999999, 0.47D, 650.6154D}}

    Public Function NewCompany() As String
        For Each o As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToArray()
            o.Close()
        Next
        Dim dir As String = Path.Combine(Path.GetTempPath(), "wagestest" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Path.Combine(dir, "company1"))
        ' The first-start data the build puts beside the program, less its wages PIN (the PIN tests set their own).
        Dim data As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(data, "Util.fil"), Path.Combine(dir, "Util.fil"))
        For Each f In Directory.GetFiles(Path.Combine(data, "company1"))
            If Path.GetFileName(f) <> "pinSetup1.fil" Then File.Copy(f, Path.Combine(dir, "company1", Path.GetFileName(f)), True)
        Next
        ChDir(dir)
        NetPath = dir & "/company1/"
        computer = "1"
        WriteScale("taxscale1.fil", Scale2)
        WriteScale("taxscale2.fil", Scale2)
        WriteScale("taxscale4.fil", {{10000000, 45, 0}, {10000000, 15, 0}, {10000000, 15, 0}})
        ReDim medicare0.taxline0(11)
        For r = 0 To 11 : medicare0.taxline0(r) = New taxLine With {.amount0 = "0", .A0 = "0", .B0 = "0"} : Next
        Dim med() As String = {"500", "900", "80", "2", "10"}
        For r = 0 To 4 : medicare0.taxline0(r).amount0 = med(r) : Next
        saveNoPath("Medicare.fil", 0, 1, 22, scaleln)
        AllSetup0 = New AllSetup With {.SuperCon0 = "11.5", .PayRunDate0 = "14/12/2026", .PaidonDate0 = "14/12/2026", .TaxCredAct0 = "2",
            .LeaveLoadingThreshold0 = "320"}
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        CompSetup0 = New CompSetup With {.LSLYears0 = "7"}
        saveone("wageSetup1.fil", 0, 1, 7, compsetupln)
        pinSetup0 = New pinSetup
        tagCompany = 0
        Directory.CreateDirectory(NetPath & "documents/computer1")   ' as the start leaves it
        Loadcust("Snamedata.bw3", custendi, custln)   ' as the start does
        loaddate()
        LOADHEAD()
        listyear = ""
        Return dir
    End Function

    Public Sub WriteScale(ByVal name As String, ByVal rows As Decimal(,))
        ReDim scale0.taxline0(11)
        For r = 0 To 11
            scale0.taxline0(r) = New taxLine With {.amount0 = "0", .A0 = "0", .B0 = "0"}
            If r <= rows.GetUpperBound(0) Then
                scale0.taxline0(r) = New taxLine With {.amount0 = rows(r, 0).ToString, .A0 = rows(r, 1).ToString, .B0 = rows(r, 2).ToString}
            End If
        Next
        saveNoPath(name, 0, 1, 21, scaleln)
    End Sub

    ''' <summary>Employee 1: $30 an hour at rate 1, 7.6 hours a day, scale 2, super, 17.5% loading.</summary>
    Public Function Employee() As employ
        Return New employ With {.employnum0 = "1", .name0 = "Smith", .first0 = "Jo", .payterm0 = "1", .salarytype0 = "1",
            .StdHourRate10 = "30", .StdHourRate20 = "40", .StdHourRate30 = "50", .overTimeRate10 = "45", .overTimeRate20 = "60",
            .HoursPerDay0 = "7.6", .taxScale0 = "2", .TAXindex0 = "1", .super0 = "1", .LevLoading0 = "17.5", .notax0 = "0",
            .medicarelevy0 = "0", .Rdotype0 = "0", .RdoPerweek0 = "0", .children0 = "0", .spouse0 = "0", .KlmRate0 = "0",
            .incomeStream0 = "SAW", .TAXcode0 = "XXXXXX", .listdata0 = "", .PaidToDate0 = "07/12/2026", .datelastpay0 = "07/12/2026",
            .add0 = "1 High St", .city0 = "Sydney", .State0 = "NSW", .post0 = "2000", .datebirth0 = "01/01/1990", .DateEmploy0 = "01/07/2025",
            .taxfileno0 = "123456782", .sex0 = "F"}
    End Function

    ''' <summary>An adjustment slot: allowance type "1" or deduction "0", special type, amount, how it is calculated.</summary>
    Public Function Adj(ByVal type As String, ByVal special As String, ByVal cost As Decimal, Optional ByVal calcBy As String = "0",
                        Optional ByVal beforetax As String = "0") As AdjustLine
        Dim a As New AdjustLine With {.reccord0 = "01", .Deactivate0 = "0", .AdjustType0 = type, .DesAdjust0 = "Adjust", .AllowType0 = "O",
            .TupleType0 = "1", .beforetax0 = beforetax, .calcBy0 = calcBy, .cost0 = cost.ToString, .SpecialDeduct0 = "0", .SpecialAlowType0 = "0",
            .UseStopDate0 = "0", .CheckAmount0 = "0", .BulkTax0 = "0", .calcinSuperCon0 = "0", .StopDate0 = "01/01/2030"}
        If type = "1" Then a.SpecialAlowType0 = special Else a.SpecialDeduct0 = special
        Return a
    End Function

    ''' <summary>The pay screen of employForm for employee 1 with the given adjustments in slots 1, 2, ...</summary>
    Public Function PayForm(ByVal emp As employ, ByVal ParamArray adjs() As AdjustLine) As employForm
        ReDim employaray0(5)
        employaray0(1) = emp
        employrec0 = emp
        employrecnum = 1
        ReDim Adjmain0(20)
        For i = 1 To 20
            Adjmain0(i) = New AdjustLine With {.AdjustType0 = "2", .Deactivate0 = "0"}
            If i <= adjs.Length Then Adjmain0(i) = adjs(i - 1)
        Next
        paydataRec0 = New paydata
        Dim f As New employForm()
        f.rdoacrueBox.Text = ""
        Return f
    End Function

    ''' <summary>A fresh pick of rate-1 hours (others optional) for payWeeks weeks.</summary>
    Public Sub Pay(ByVal f As employForm, ByVal weeks As Decimal, ByVal hrs1 As Decimal, Optional ByVal hrs2 As Decimal = 0,
                   Optional ByVal ot1 As Decimal = 0)
        Dim e As employ = employrec0
        f.adjustmentCalc(weeks, Val(e.StdHourRate10), Val(e.StdHourRate20), Val(e.StdHourRate30), Val(e.overTimeRate10),
                         Val(e.overTimeRate20), hrs1, hrs2, 0, ot1, 0, 0)
    End Sub
End Module

Friend Module Company
    ''' <summary>Saves the employee with its adjustment slots packed by the program's saveAdjlist, and loads the lists as the start does.</summary>
    Public Sub SaveEmployee(ByVal num As Integer, ByVal emp As employ, ByVal ParamArray adjs() As AdjustLine)
        ReDim Adjmain0(20)
        For i = 1 To 20
            Adjmain0(i) = New AdjustLine With {.reccord0 = Format(i, "00"), .AdjustType0 = "2", .Deactivate0 = "0"}
            If i <= adjs.Length Then Adjmain0(i) = adjs(i - 1)
        Next
        Dim temp As String = ""
        saveAdjlist(temp)
        emp.listdata0 = temp
        employrec0 = emp
        saveone("employdata7.bw1", 0, num, 10, employln)
        employendi = 0
        ReDim employaray0(num + 50), employtemparay0(num + 50)
        LoadEmployAray("employdata7.bw1", employendi, employln)
        LoadPayRun("New.run", 0, payLn)
    End Sub

    ''' <summary>Tags employee 1 for 38 hours and commits the run, answering the questions with No / OK.</summary>
    Public Function CommitOnePay(ByVal emp As employ, ByVal ParamArray adjs() As AdjustLine) As employForm
        SaveEmployee(1, emp, adjs)
        Dim f = PayTab("38")
        f.TagToPayBut.PerformClick()
        f.TagSaveBut.PerformClick()
        Dim t = Answer("No", "OK")
        f.DoPayPanel.Visible = True
        f.DoPaysBut.PerformClick()
        t.Stop()
        Return f
    End Function

    ''' <summary>employForm on its pay tab with employee n selected and its hours typed.</summary>
    Public Function PayTab(ByVal hours As String) As employForm
        Dim f As New employForm()
        f.Show()
        f.payTabBut_Click(Nothing, Nothing)
        Dim row As Integer = 0
        While Val(employtemparay0(row + 1).employnum0) <> 1 : row += 1 : End While
        f.employlist.SelectedIndices.Clear()
        f.employlist.Items(row).Selected = True
        f.employlist.FocusedItem = f.employlist.Items(row)
        employrecnum = 1
        f.daysBox.Text = "7" : f.workdaysBox.Text = "5" : f.RunHoursStd1Box.Text = hours
        f.PaidToDateBox.Value = CDate(AllSetup0.PayRunDate0)
        Return f
    End Function
End Module

Friend Module Dialogs
    ''' <summary>
    ''' Answers every message box or small dialog the program shows while it runs: the first of the
    ''' given button texts that the dialog has is clicked (e.g. "No", "OK").
    ''' </summary>
    Public Function Answer(ByVal ParamArray texts() As String) As System.Windows.Forms.Timer
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200, .Tag = 0}
        AddHandler t.Tick, Sub()
                               For Each o As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                   If Not o.Modal Then Continue For
                                   For Each want In texts
                                       For Each c As System.Windows.Forms.Control In o.Controls
                                           If TypeOf c Is System.Windows.Forms.Button AndAlso c.Text.Replace("&", "") = want Then
                                               If Environment.GetEnvironmentVariable("WAGES_TEST_LOG") <> "" Then Console.WriteLine("[dialog] " & o.Text & ": " & String.Join(" | ", o.Controls.Cast(Of System.Windows.Forms.Control).Select(Function(x) x.Text)))
                                               t.Tag += 1 : CType(c, System.Windows.Forms.Button).PerformClick() : Exit Sub
                                           End If
                                       Next
                                   Next
                               Next
                           End Sub
        t.Start()
        Return t
    End Function
End Module

Friend Module Pages
    ''' <summary>Prints the document into a preview controller and returns its page count.</summary>
    Public Function PrintedPages(ByVal doc As System.Drawing.Printing.PrintDocument) As Integer
        Dim pc As New System.Drawing.Printing.PreviewPrintController()
        doc.PrintController = pc
        doc.Print()
        Return pc.GetPreviewPageInfo().Length
    End Function
End Module
