' Prints summary pages onto the print event object passed in as e, using PrintTopBox, PrintText,
' PrintLine and PrintRectangle, which take their font and pen from the shared PFont and PDrawWidth
' fields. Each block sets those fields before drawing. BANKTOTALS lays out one bank's year totals
' as a ruled grid, reading per-bank arrays indexed by banknum. Printcode draws a small labelled
' block with a boxed heading and the whole-number part of a decimal value.
Option Explicit On
Imports RareFind.DigitalDocumentCreation.AVSDC
Imports Microsoft.VisualBasic.Compatibility
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Sub BANKTOTALS(ByVal e)
        ' Called before anything is printed, so the totals read below come after this call.
        Call getbankrecbal()
        If J = 0 Then J = 1
        ' On any error, control jumps to Err1, which reports J and the error and still resets
        ' pageNum.
        On Error GoTo Err1

        Rub = "Bank Year Totals For " & bank0(banknum).bankname0
        PrintTopBox(e, Rub, 0)


        '--------------------------------------------

        PFontSize = 11
        PFontBold = True
        PFontItalic = True
        PFontName = "times new roman"
        'lines down to start at
        Dim top As Integer = 5
        Dim item As String
        '-------------------------------------------

        item = "Income"
        ' The header row sits at 70; adding 20 puts the first rule at 90, where the vertical
        ' column dividers drawn at the end also start.
        top = 70

        PrintText(e, item, 100, top, True)
        item = "Expenses"
        PrintText(e, item, 350, top, True)
        item = "Total"
        PrintText(e, item, 600, top, True)


        top = top + 20
        PDrawWidth = 1
        PrintLine(e, 0, top, 765, top)
        PDrawWidth = 1
        PFontName = "Arial"

        PFontBold = True
        PFontSize = 9
        top = top + 10
        item = "Bank Start Balance"
        PrintText(e, item, 515, top, True)
        top = top + 15
        ' Val turns a blank or non-numeric start balance into 0 rather than raising an error.
        item = Format(Val(start0(banknum)), "currency")
        PrintText(e, item, 755, top, False)

        top = top + 20
        PrintLine(e, 0, top, 765, top)
        top = top + 10
        PFontBold = False
        item = "Reconciled Income"
        PrintText(e, item, 10, top, True)
        item = "Reconciled Expenses"
        PrintText(e, item, 264, top, True)
        item = "Reconciled Total"
        PrintText(e, item, 515, top, True)
        top = top + 15
        item = Format(bankrecinctot(banknum), "currency")
        ' Amounts are drawn with False just left of the next divider (250 before 254, 500 before
        ' 508, 755 before 765), while labels use True at the column's left edge.
        PrintText(e, item, 250, top, False)
        item = Format(bankrecexptot(banknum), "currency")
        PrintText(e, item, 500, top, False)
        item = Format(bankrectot(banknum), "currency")
        PrintText(e, item, 755, top, False)

        top = top + 20
        PrintLine(e, 0, top, 765, top)
        top = top + 10
        PFontBold = True

        item = "Reconciled to Statement Balance"
        PrintText(e, item, 515, top, True)
        top = top + 15
        PFontBold = False
        PFontSize = 8
        item = "( Includes Start Balance )"
        PrintText(e, item, 515, top, True)
        PFontSize = 9
        PFontBold = True
        ' For example, a reconciled total of 1200 plus a start balance of 500 prints as 1700.
        item = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")

        PrintText(e, item, 755, top, False)

        top = top + 20
        PrintLine(e, 0, top, 765, top)
        top = top + 10
        PFontBold = False

        item = "Un-Reconciled Income"
        PrintText(e, item, 10, top, True)
        item = "Un-Reconciled Expenses"
        PrintText(e, item, 264, top, True)
        item = "Un-Reconciled Total"
        PrintText(e, item, 515, top, True)
        top = top + 15
        item = Format(bankunrecinctot(banknum), "currency")
        PrintText(e, item, 250, top, False)
        item = Format(bankunrecexptot(banknum), "currency")
        PrintText(e, item, 500, top, False)
        ' The un-reconciled total is summed here from income plus expenses, not read from a stored
        ' total.
        item = Format(bankunrecinctot(banknum) + bankunrecexptot(banknum), "currency")

        PrintText(e, item, 755, top, False)
        top = top + 20
        PrintLine(e, 0, top, 765, top)
        top = top + 10
        item = "Total Income"
        PrintText(e, item, 10, top, True)
        item = "Total Expenses"
        PrintText(e, item, 264, top, True)

        PFontBold = True
        item = "Full Bank Balance"
        PrintText(e, item, 515, top, True)
        top = top + 15
        PFontBold = False
        PFontSize = 8
        item = "( Includes Start Balance )"
        PrintText(e, item, 515, top, True)
        PFontSize = 9
        item = Format(bankunrecinctot(banknum) + bankrecinctot(banknum), "currency")
        PrintText(e, item, 250, top, False)
        item = Format(bankunrecexptot(banknum) + bankrecexptot(banknum), "currency")
        PrintText(e, item, 500, top, False)

        PFontBold = True
        ' The full balance uses banktot plus the start balance.
        item = Format(CDbl(banktot(banknum)) + Val(start0(banknum)), "currency")
        PrintText(e, item, 755, top, False)

        top = top + 20
        PrintLine(e, 0, top, 765, top)

        PrintLine(e, 1, 90, 1, top)
        PDrawWidth = 0.5
        PrintLine(e, 254, 90, 254, top)
        PrintLine(e, 508, 90, 508, top)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, top)
        top = top + 10
        PFontBold = True


        ' pageNum is reset on both the normal path and the error path.
        pageNum = 0

        Exit Sub
Err1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    Sub Printcode(ByVal e As Object, ByVal a As String, ByVal b As String, ByVal G As String, ByVal L As Integer, ByVal T As Integer, ByVal GA As Decimal)
        PFontItalic = False
        PFontSize = 8
        PFontName = "times new roman"
        Dim c As String
        ' With b blank, a moves down 6 and the next step adds only 4, so b still lands at T+10 in
        ' both cases.
        If Trim(b) = "" Then T = T + 6
        PrintText(e, a, L + 115, T, False)

        If Trim(b) = "" Then T = T + 4 Else T = T + 10
        PrintText(e, b, L + 115, T, False)

        PFontSize = 12
        ' Subtracting 7 puts G and the value at T+3, with the rectangle one unit higher at T+2.
        T = T - 7
        PFontName = "Arial"
        PFontBold = True
        PrintText(e, G, L + 155, T, False)
        T = T - 1
        PrintRectangle(e, L + 160, T, 120, 20, 0, 0)
        T = T + 1
        PFontBold = False
        ' Int floors, so 12.7 gives 12 and -2.5 gives -3, and Str adds a leading space for
        ' non-negative numbers.
        c = Str(Int(GA))
        PrintText(e, c, L + 280, T, False)
    End Sub



End Class
End Namespace
