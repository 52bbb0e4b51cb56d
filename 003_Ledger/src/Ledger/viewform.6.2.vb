' Draws a one-page year summary of bank totals onto a print target, and provides a helper that
' prints a two-line description beside a boxed letter and a whole-number amount. BANKTOTALS calls
' getbankrecbal first and then moves a vertical cursor T down the page. It draws rows of
' reconciled, unreconciled and combined totals in three columns, then adds vertical rules. Both
' routines set the shared font fields before each PrintText call, so the order of those
' assignments decides how each piece of text looks.
Imports Microsoft.VisualBasic.Constants
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports RareFind.Printing
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Sub BANKTOTALS(ByVal e As Object)

        ' This call runs before any drawing; everything below only reads the per-bank arrays and
        ' start0 at index banknum.
        Call getbankrecbal()
        ' J is only read by the error message in the handler, where a zero becomes 1.
        If J = 0 Then J = 1

        On Error GoTo trouble

        Rub = "Bank Year Totals For " + bank0(banknum).bankname0
        PrintTopBox(e, Rub, 0)

        PFontSize = 11
        PFontBold = True
        PFontItalic = True
        PFontName = "times new roman"

        Dim L As Integer = 5
        Dim T As Integer = 70

        PrintText(e, "Income", 100, T, True)
        PrintText(e, "Expenses", 350, T, True)
        PrintText(e, "Total", 600, T, True)
        T = T + 20
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)

        PDrawWidth = 1
        PFontName = "Arial"
        PFontBold = True
        PFontSize = 9

        T = T + 10


        PrintText(e, "Bank Start Balance", 515, T, True)
        T = T + 15
        PrintText(e, Format(Val(start0(banknum)), "currency"), 755, T, False)
        T = T + 20
        PrintLine(e, 0, T, 765, T)

        T = T + 10
        PFontBold = False

        PrintText(e, "Reconciled Income", 10, T, True)

        PrintText(e, "Reconciled Expenses", 264, T, True)
        PrintText(e, "Reconciled Total", 515, T, True)
        T = T + 15
        PrintText(e, Format(bankrecinctot(banknum), "currency"), 250, T, False)
        PrintText(e, Format(bankrecexptot(banknum), "currency"), 500, T, False)
        PrintText(e, Format(bankrectot(banknum), "currency"), 755, T, False)
        T = T + 20

        PrintLine(e, 0, T, 765, T)
        T = T + 10
        PFontBold = True
        PrintText(e, "Reconciled to Statement Balance", 515, T, True)


        T = T + 15
        PFontBold = False
        PFontSize = 8
        PrintText(e, "( Includes Start Balance )", 515, T, True)

        PFontSize = 9
        PFontBold = True
        ' The statement balance is the reconciled total plus the start balance: with a start of
        ' 100 and a reconciled total of 250, it prints 350. Val turns a non-numeric start0 into 0.
        PrintText(e, Format(CDbl(bankrectot(banknum)) + Val(start0(banknum)), "currency"), 755, T, False)
        T = T + 20
        PrintLine(e, 0, T, 765, T)

        T = T + 10
        PFontBold = False
        PrintText(e, "Un-Reconciled Income", 10, T, True)
        PrintText(e, "Un-Reconciled Expenses", 264, T, True)
        PrintText(e, "Un-Reconciled Total", 515, T, True)
        T = T + 15
        PrintText(e, Format(bankunrecinctot(banknum), "currency"), 250, T, False)
        PrintText(e, Format(bankunrecexptot(banknum), "currency"), 500, T, False)
        ' Unlike the reconciled row, this total is not read from a stored array; it is the sum of
        ' the two unreconciled columns.
        PrintText(e, Format(bankunrecinctot(banknum) + bankunrecexptot(banknum), "currency"), 755, T, False)
        T = T + 20

        PrintLine(e, 0, T, 765, T)
        T = T + 10
        PrintText(e, "Total Income", 10, T, True)
        PrintText(e, "Total Expenses", 264, T, True)
        PFontBold = True
        PrintText(e, "Full Bank Balance", 515, T, True)
        T = T + 15

        PFontBold = False
        PFontSize = 8
        PrintText(e, "( Includes Start Balance )", 515, T, True)

        PFontSize = 9
        PrintText(e, Format(bankunrecinctot(banknum) + bankrecinctot(banknum), "currency"), 250, T, False)
        PrintText(e, Format(bankunrecexptot(banknum) + bankrecexptot(banknum), "currency"), 500, T, False)
        PFontBold = True
        ' The full balance adds the start balance to banktot, not to the two column sums printed
        ' beside it.
        PrintText(e, Format(CDbl(banktot(banknum)) + Val(start0(banknum)), "currency"), 755, T, False)


        T = T + 20
        PrintLine(e, 0, T, 765, T)
        ' Each vertical rule starts at y=90, the heading underline (70+20), and ends at the last
        ' row line, so the columns close neatly.
        PrintLine(e, 1, 90, 1, T)
        PDrawWidth = 0.5
        PrintLine(e, 254, 90, 254, T)
        PrintLine(e, 508, 90, 508, T)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)

        T = T + 10
        PFontBold = True
        ' pageNum is reset on both the normal path and the error path.
        pageNum = 0
        Exit Sub
trouble:
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

    Sub Printcode(ByVal e As Object, ByVal a As String, ByVal b As String, ByVal G As String, ByVal L As Integer, ByVal T As Integer, ByVal GA As Decimal)


        PFontItalic = False
        PFontSize = 8
        PFontName = "times new roman"
        ' With a blank b, a is pushed down 6 and b lands at T+10 either way: from T=100, a prints
        ' at 106, otherwise at 100.
        If Trim(b) = "" Then T = T + 6
        PrintText(e, a, L + 115, T, False)
        If Trim(b) = "" Then T = T + 4 Else T = T + 10 'different growth for no additional line items
        PrintText(e, b, L + 115, T, False)


        PFontSize = 12
        ' G is raised 7 from b's row, so it prints at the original T+3; the box is drawn 1 higher,
        ' at T+2.
        T = T - 7
        PFontName = "Arial"
        PFontBold = True
        PrintText(e, G, L + 155, T, False)
        T = T - 1
        PrintRectangle(e, L + 160, T, 120, 20, 0, 0)
        T = T + 1
        PFontBold = False
        ' Int drops the fraction before Str formats the number, so 12.7 prints as 12.
        PrintText(e, Str(Int(GA)), L + 280, T, False)

    End Sub

End Class
End Namespace
