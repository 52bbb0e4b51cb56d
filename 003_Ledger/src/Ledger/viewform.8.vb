' Prints a one-page bank year-totals summary through the shared Printing helper, and lays out a
' small coded block made of two captions, a bold heading, a box and a whole-number amount.
' BANKTOTALS calls getbankrecbal and then prints stacked bands of labels and currency figures. It
' moves a running vertical position g down the page and rules a line under each band. Font
' settings on Printing persist between calls, so each band sets the size and weight it needs
' before printing. Both routines read class fields such as banknum and the per-bank total arrays.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Sub BANKTOTALS(ByVal e)

        ' getbankrecbal runs before anything is printed; every figure below is read from arrays
        ' indexed by banknum.
        getbankrecbal()
        ' J is the number shown in the error message at L0; a zero is raised to 1.
        If J = 0 Then J = 1
        ' Any runtime error from here on, such as CDec on a non-numeric total, jumps to L0 instead
        ' of ending the print.
        On Error GoTo L0

        Rub = "Bank Year Totals For " + bank0(banknum).bankname0
        PrintTopBox(e, Rub, 0)

        Printing.PFontSize = 11
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PFontName = "times new roman"
        Dim b As Integer = 5
        ' g starts at 70 for the column headings; each band below adds 10 before its labels, 15
        ' before its figures and 20 before its rule.
        Dim g As Integer = 70
        Dim hold As String = "Income"
        Printing.PrintText(e, hold, 100, g, True)

        hold = "Expenses"
        Printing.PrintText(e, hold, 350, g, True)

        hold = "Total"
        Printing.PrintText(e, hold, 600, g, True)

        g = g + 20
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, g, 765, g)
        Printing.PDrawWidth = 1
        Printing.PFontName = "Arial"
        Printing.PFontBold = True
        Printing.PFontSize = 9

        'start balance
        g = g + 10
        hold = "Bank Start Balance"
        Printing.PrintText(e, hold, 515, g, True)
        g = g + 15
        ' Val returns 0 for text that does not begin with a number, where CDec on the later rows
        ' would raise an error.
        hold = Format(Val(start0(banknum)), "currency")
        Printing.PrintText(e, hold, 755, g, False)
        g = g + 20
        Printing.PrintLine(e, 0, g, 765, g)
        ' reconciled
        g = g + 10
        Printing.PFontBold = False
        hold = "Reconciled Income"
        Printing.PrintText(e, hold, 10, g, True)
        hold = "Reconciled Expenses"
        Printing.PrintText(e, hold, 264, g, True)
        hold = "Reconciled Total"
        Printing.PrintText(e, hold, 515, g, True)
        g = g + 15
        hold = Format(CDec(bankrecinctot(banknum)), "currency")
        ' Figures print at 250, 500 and 755, just inside the column dividers drawn at the end at
        ' 254, 508 and 765.
        Printing.PrintText(e, hold, 250, g, False)
        hold = Format(CDec(bankrecexptot(banknum)), "currency")
        Printing.PrintText(e, hold, 500, g, False)
        hold = Format(CDec(bankrectot(banknum)), "currency")
        Printing.PrintText(e, hold, 755, g, False)

        g = g + 20
        Printing.PrintLine(e, 0, g, 765, g)

        g = g + 10
        Printing.PFontBold = True
        hold = "Reconciled to Statement Balance"
        Printing.PrintText(e, hold, 515, g, True)
        g = g + 15
        Printing.PFontBold = False
        Printing.PFontSize = 8
        hold = "( Includes Start Balance )"
        Printing.PrintText(e, hold, 515, g, True)
        Printing.PFontSize = 9
        Printing.PFontBold = True
        ' The statement balance is the reconciled total plus the start balance, so 1200 reconciled
        ' with a 300 start prints as 1500 in currency format.
        hold = Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency")
        Printing.PrintText(e, hold, 755, g, False)

        g = g + 20
        Printing.PrintLine(e, 0, g, 765, g)

        g = g + 10
        Printing.PFontBold = False
        hold = "Un-Reconciled Income"
        Printing.PrintText(e, hold, 10, g, True)
        hold = "Un-Reconciled Expenses"
        Printing.PrintText(e, hold, 264, g, True)
        hold = "Un-Reconciled Total"
        Printing.PrintText(e, hold, 515, g, True)
        g = g + 15
        hold = Format(CDec(bankunrecinctot(banknum)), "currency")
        Printing.PrintText(e, hold, 250, g, False)
        hold = Format(CDec(bankunrecexptot(banknum)), "currency")
        Printing.PrintText(e, hold, 500, g, False)
        ' This row adds the income and expense arrays directly, while the reconciled row reads a
        ' separate stored total.
        hold = Format(CDec(bankunrecinctot(banknum) + bankunrecexptot(banknum)), "currency")
        Printing.PrintText(e, hold, 755, g, False)

        g = g + 20
        Printing.PrintLine(e, 0, g, 765, g)

        g = g + 10
        hold = "Total Income"
        Printing.PrintText(e, hold, 10, g, True)
        hold = "Total Expenses"
        Printing.PrintText(e, hold, 264, g, True)
        Printing.PFontBold = True
        hold = "Full Bank Balance"
        Printing.PrintText(e, hold, 515, g, True)
        g = g + 15
        Printing.PFontBold = False
        Printing.PFontSize = 8
        hold = "( Includes Start Balance )"
        Printing.PrintText(e, hold, 515, g, True)
        Printing.PFontSize = 9
        hold = Format(CDec(bankunrecinctot(banknum) + bankrecinctot(banknum)), "currency")
        Printing.PrintText(e, hold, 250, g, False)
        hold = Format(CDec(bankunrecexptot(banknum) + bankrecexptot(banknum)), "currency")
        Printing.PrintText(e, hold, 500, g, False)
        Printing.PFontBold = True
        ' The full balance comes from banktot plus the start balance, not from the income and
        ' expense figures printed beside it.
        hold = Format(CDbl(banktot(banknum)) + Val(start0(banknum)), "currency")
        Printing.PrintText(e, hold, 755, g, False)
        g = g + 20
        Printing.PrintLine(e, 0, g, 765, g)
        ' The verticals run from y 90, the first rule under the headings, down to the last rule;
        ' the two inner dividers are drawn thinner.
        Printing.PrintLine(e, 1, 90, 1, g)
        Printing.PDrawWidth = 0.5
        Printing.PrintLine(e, 254, 90, 254, g)
        Printing.PrintLine(e, 508, 90, 508, g)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 765, 90, 765, g)
        g = g + 10
        Printing.PFontBold = True

        ' pageNum is reset to 0 on both the normal exit and the error path.
        pageNum = 0
        Exit Sub
L0:
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

    Sub Printcode(ByVal e As Object, ByVal a As String, ByVal b As String, ByVal G As String, ByVal L As Integer, ByVal T As Integer, ByVal GA As Decimal)
        Printing.PFontItalic = False
        Printing.PFontSize = 8
        Printing.PFontName = "times new roman"
        ' The offsets place G at T+3 whether b is blank or not: a blank b gives a at T+6 and b at
        ' T+10, and a filled b gives a at T and b at T+10.
        If Trim(b) = "" Then T = T + 6
        Printing.PrintText(e, (a), L + 115, T, False)

        If Trim(b) = "" Then
            T = T + 4
        Else
            T = T + 10
        End If
        Printing.PrintText(e, (b), L + 115, T, False)

        Printing.PFontSize = 12
        T = T - 7
        Printing.PFontName = "Arial"
        Printing.PFontBold = True
        Printing.PrintText(e, (G), L + 155, T, False)
        T = T - 1
        ' The box sits one unit above the heading's baseline, and T is put back for the amount.
        Printing.PrintRectangle(e, L + 160, T, 120, 20, 0, 0)
        T = T + 1
        Printing.PFontBold = False

        ' Int rounds toward negative infinity, so 12.75 prints as 12 and -12.25 as -13; Str adds a
        ' leading space before positive values.
        Printing.PrintText(e, Str(Int(GA)), L + 280, T, False)
    End Sub
End Class
End Namespace
