' Drives the ledger report preview: Show prepares shared data and running totals for the report
' selected by viewtype, attaches the totalreport document to the preview control, then displays
' the form. Drawing happens in totalreport_PrintPage, which passes each page to the renderer
' matching viewtype and keeps asking for pages until pageNum becomes 0. J, pageNum and the totals
' are shared, so they are reset before every preview or print pass to start again from the first
' page with zero totals. Printing reuses the same document with its own alignment scale.
Option Strict On

Imports RareFind.DigitalDocumentCreation
Imports System.IO
Imports System.Drawing.Printing

Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On load the preview is bound to totalreport and PrinterSetup is applied to it with A4 paper,
    ''' so the first preview already has the page settings.
    ''' </summary>
    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintPreviewControl1.Document = totalreport
        PrinterSetup(PrintPreviewControl1.Document, False, False, PaperKind.A4, 1)
    End Sub

    Private Sub viewform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The caption joins the current directory with the business name, and is rebuilt every
        ' time the form is shown or hidden.
        Text = CurDir() & "\ Ledger - " & bizName
    End Sub


    ''' <summary>
    ''' Shadows hides Form.Show instead of overriding it, so a call made through a variable typed as
    ''' Form runs the base Show and skips all of the preparation below.
    ''' </summary>
    Public Shadows Sub Show()
        Dim temProws As Array

        ' The old preview is invalidated and Rows is set back to 1; PrintPage then raises Rows as
        ' pages come in, so a longer earlier report does not leave empty rows.
        PrintPreviewControl1.InvalidatePreview()
        PrintPreviewControl1.Rows = 1

        ' Viewtypes 12 and 20 keep the data already loaded; every other report rebuilds the
        ' category arrays and the temp0 list first.
        If viewtype = 12 Or viewtype = 20 Then
        Else
            ' ReDim without Preserve throws away the old contents, which clears the per-category
            ' totals of the previous report; each array runs 0 to 153 by 0 to 13.
            ReDim cattot(153, 13)
            ReDim catper(153, 13)
            ReDim catTax(153, 13)
            ReDim catXtot(153, 13)
            ReDim catXtax(153, 13)

            ' temp0 is sized to the record count plus 100 spare slots, and tempENDI is reset so
            ' the list is filled again from empty.
            ReDim temp0(recENDI + 100)
            tempENDI = 0
            ' setdates is called before the loop, which uses StartDateNum and EndDateNum as its
            ' range.
            setdates()
            For I = 1 To recENDI
                ' Only records whose cat0 value lies strictly between 0 and 151 are loaded: "12"
                ' is included, "151" is skipped, and a non-numeric cat0 gives Val 0 and is
                ' skipped.
                If Val(rec0(I).cat0) > 0 _
                And Val(rec0(I).cat0) < 151 Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            Next I
            ' stylebut is hidden here and shown again only by the viewtype 12 to 17 branches
            ' below.
            stylebut.Visible = False
        End If

        ' Preview offsets scale the setup values by 3.78 and add 20; for example LEFTaline0 "10"
        ' gives CInt(37.8) + 20 = 58.
        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.78) + 20
        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.78) + 20
        If viewtype = 1 Then
            pageNum = 1
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 2 Then
            pageNum = 1
            J = 0
            PrintPreviewControl1.Document = totalreport
        End If

        If viewtype = 3 Or viewtype = 4 Then
            Call loadDebitCedit(StartDateNum, EndDateNum)
            pageNum = 1
            J = 0

            ' Credit and debit lists sort differently: viewtype 4 sorts both lists on column 17,
            ' viewtype 3 on column 1. A list with one row or none is not sorted.
            If viewtype = 4 Then
                If temp2ENDI > 1 Then
                    ' ArraySort takes a plain Array, so each list is cast to Array, sorted over
                    ' rows 1 to its count, and cast back to reccord().
                    temProws = CType(temp20, Array)
                    ArraySort(temProws, 17, 1, temp2ENDI)
                    temp20 = CType(temProws, reccord())
                End If
                If tempENDI > 1 Then
                    temProws = CType(temp0, Array)
                    ArraySort(temProws, 17, 1, tempENDI)
                    temp0 = CType(temProws, reccord())
                End If
            Else
                If temp2ENDI > 1 Then
                    temProws = CType(temp20, Array)
                    ArraySort(temProws, 1, 1, temp2ENDI)
                    temp20 = CType(temProws, reccord())
                End If
                If tempENDI > 1 Then
                    temProws = CType(temp0, Array)
                    ArraySort(temProws, 1, 1, tempENDI)
                    temp0 = CType(temProws, reccord())
                End If
            End If
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 5 Then
            ' For viewtypes 5, 6 and 7 the debit/credit lists are loaded only when debcredYes
            ' equals 6; otherwise the lists already held are used.
            If debcredYes = 6 Then
                Call loadDebitCedit(StartDateNum, EndDateNum)
            End If
            pageNum = 1
            J = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 6 Then
            If debcredYes = 6 Then
                Call loadDebitCedit(StartDateNum, EndDateNum)
            End If
            pageNum = 1
            J = 0
            temptot = 0
            negtot = 0
            postot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 7 Then
            If debcredYes = 6 Then
                Call loadDebitCedit(StartDateNum, EndDateNum)
            End If
            pageNum = 1
            J = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 8 Then
            ' For the BAS reports the debit/credit lists are loaded only when gstaccrual0 is "1",
            ' and getbas runs afterwards in either case.
            If AllSetup0.gstaccrual0 = "1" Then
                Call loadDebitCedit(StartDateNum, EndDateNum)
            End If
            getbas()
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If

        If viewtype = 9 Then
            If AllSetup0.gstaccrual0 = "1" Then
                Call loadDebitCedit(StartDateNum, EndDateNum)
            End If
            getbas()
            pageNum = 1
            J = 0
            notincdTot = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            ' In viewtype 9 the code in C picks the sort key: G1, G3 and G4 sort on column 17,
            ' every other code on column 1.
            If C = "G1" Or C = "G3" Or C = "G4" Then
                If temp2ENDI > 1 Then
                    temProws = CType(temp20, Array)
                    ArraySort(temProws, 17, 1, temp2ENDI)
                    temp20 = CType(temProws, reccord())
                End If
                If tempENDI > 1 Then
                    temProws = CType(temp0, Array)
                    ArraySort(temProws, 17, 1, tempENDI)
                    temp0 = CType(temProws, reccord())
                End If
            Else
                If temp2ENDI > 1 Then
                    temProws = CType(temp20, Array)
                    ArraySort(temProws, 1, 1, temp2ENDI)
                    temp20 = CType(temProws, reccord())
                End If
                If tempENDI > 1 Then
                    temProws = CType(temp0, Array)
                    ArraySort(temProws, 1, 1, tempENDI)
                    temp0 = CType(temProws, reccord())
                End If
            End If
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 10 Then
            pageNum = 1
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 11 Then
            pageNum = 1
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 12 Then
            ' Viewtypes 12 to 17 show stylebut and reset the same counters.
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 13 Then
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 14 Then
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 15 Then
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 16 Then
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 17 Then
            stylebut.Visible = True
            pageNum = 1
            J = 0
            negtot = 0
            postot = 0
            temptot = 0
            subtot = 0
            tot = 0
            Gtot = 0
            PrintPreviewControl1.Document = totalreport
        End If
        If viewtype = 20 Then
            pageNum = 1
            J = 0
            PrintPreviewControl1.Document = totalreport
        End If

        ' DoEvents lets pending messages be handled before the form is activated and shown.
        My.Application.DoEvents()
        Me.Activate()
        MyBase.Show()
    End Sub

    Private Sub PrintReportBut_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles printreportbut.Click
        ' Printing uses the larger 3.935 factor and no +20 offset, so LEFTaline0 "10" gives
        ' CInt(39.35) = 39, not 58 as in the preview.
        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)   '3.78 not enough
        J = 0
        pageNum = 1
        temptot = 0
        negtot = 0
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' notincdTot is cleared only for viewtype 9, the only branch in Show that clears it.
        If viewtype = 9 Then notincdTot = 0

        ' Print runs the PrintPage handler again from the first page, which is why the counters
        ' above are reset first.
        PrintPreviewControl1.Document.Print()
        My.Application.DoEvents()
        Me.Activate()
    End Sub
    Private Sub butPrint_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles butPrint.Click

        ' PrinterSetup's return value is stored in copys.
        copys = PrinterSetup(totalreport, True, False, PaperKind.A4, 1)

    End Sub

    ''' <summary>
    ''' Each page event calls exactly one renderer chosen by viewtype; a viewtype with no branch
    ''' draws nothing.
    ''' </summary>
    Private Sub totalreport_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles totalreport.PrintPage

        If viewtype = 1 Then
            Call cattotals(e)
        End If
        If viewtype = 2 Then
            Call catspread(e)
        End If
        If viewtype = 3 Then
            Call Credlisttotals(e)
        End If
        If viewtype = 4 Then
            Call DEBlisttotals(e)
        End If
        If viewtype = 5 Then
            Call ProfitLoss(e)
        End If
        If viewtype = 6 Then
            Call balance(e)
        End If
        If viewtype = 7 Then
            Call cashflow(e)
        End If
        If viewtype = 8 Then
            Call basform(e)
        End If
        If viewtype = 9 Then
            Call BAScodeReport(e)
        End If
        If viewtype = 10 Then
            Call categorycodes(e)
        End If
        If viewtype = 11 Then
            Call BANKTOTALS(e)
        End If
        ' Viewtypes 12 and 13 share graphlist, and 15 and 16 share YYgraphIncExp.
        If viewtype = 12 Or viewtype = 13 Then
            Call graphlist(e)
        End If
        If viewtype = 14 Then
            Call graphTot(e)
        End If
        If viewtype = 15 Or viewtype = 16 Then
            Call YYgraphIncExp(e)
        End If
        If viewtype = 17 Then
            Call YYgraphTot(e)
        End If
        If viewtype = 20 Then
            Call invView.PrintlongformData(e)
        End If

        ' A renderer ends the report by setting pageNum to 0; any other value asks for another
        ' page and makes the preview show pageNum rows.
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
            PrintPreviewControl1.Rows = pageNum
        End If

        ' The label shows the row count of the preview, which follows pageNum while pages are
        ' still being requested.
        toplabel.Text = "TOTAL PAGES =" & Str(PrintPreviewControl1.Rows)
        Me.Activate()
    End Sub

End Class
End Namespace
