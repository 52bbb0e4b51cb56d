Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>Takes what the print helpers draw, as a wrapped export graphics does (late-bound).</summary>
Public Class Recorder
    ''' <summary>
    ''' One DrawString call adds one entry at the same index in Texts, Xs and Ys, and one DrawLine
    ''' call adds one entry in Pens and Ends.
    ''' </summary>
    Public ReadOnly Texts As New List(Of String)
    Public ReadOnly Xs As New List(Of Single)
    Public ReadOnly Ys As New List(Of Single)
    Public ReadOnly Pens As New List(Of Pen)
    Public ReadOnly Ends As New List(Of Single())

    Public Sub DrawString(ByVal s As String, ByVal f As Font, ByVal b As Brush, ByVal x As Single, ByVal y As Single)
        Texts.Add(s) : Xs.Add(x) : Ys.Add(y)
    End Sub

    Public Sub DrawLine(ByVal p As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        Pens.Add(p) : Ends.Add({x1, y1, x2, y2})
    End Sub
End Class

''' <summary>The shared Printing module (TextLongprint, PrintdotLine, PrinterSetup, GetDocketPrinter).</summary>
Public Class PrintingTests
    Private ReadOnly rec As New Recorder
    ''' <summary>
    ''' Typed as Object, the wrapper is passed to the print helpers as they would get a print event,
    ''' and its calls reach the recorder late-bound. Each test gets a fresh recorder.
    ''' </summary>
    Private e As Object = New Printing.PrintGraphicsWrapper(rec)

    Private Shared Function Width(ByVal s As String) As Integer
        ' The width is rounded and one is added, so a line measuring exactly this text still fits.
        Return CInt(Printing.TextWidth(Nothing, s)) + 1
    End Function

    <Fact>
    Public Sub TextLongprintWrapsAtSpacesKeepsToMaxLinesAndMovesYALine()
        UI.Run(Sub()
                   Dim y As Integer = 100
                   ' There are six words and each line holds two, but the line limit is 2. So two
                   ' lines are drawn at y = 100 and 114, and y ends at 100 + 2 × 14 = 128.
                   Printing.TextLongprint(e, "word word word word word word", Width("word word"), 30, y, 2, 14)
                   Assert.Equal({"word word", "word word"}, rec.Texts.ToArray())
                   Assert.Equal({30.0F, 30.0F}, rec.Xs.ToArray())
                   Assert.Equal({100.0F, 114.0F}, rec.Ys.ToArray())
                   Assert.Equal(128, y)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLongprintPutsWrappedLinesAtNextXWithinTheSameRightEdge()
        UI.Run(Sub()
                   Dim y As Integer = 0
                   Dim w As Integer = Width("word word word") + 100
                   ' The first line starts at x 80 with width w. Wrapped lines start at x 180 with
                   ' width w - 100, so every line ends at the same right edge, 80 + w.
                   Printing.TextLongprint(e, "word word word word word word", w, 80, y, 9, 12, 180)
                   Assert.Equal(80.0F, rec.Xs(0))
                   Assert.All(rec.Xs.Skip(1), Sub(x) Assert.Equal(180.0F, x))
                   Assert.All(rec.Texts.Skip(1), Sub(t) Assert.True(Printing.TextWidth(Nothing, t) <= w - 100))
                   Assert.Equal("word word word word word word", String.Join(" ", rec.Texts))
                   ' y starts at 0 and moves 12 for each line drawn, so it ends at 12 times the
                   ' count.
                   Assert.Equal(12 * rec.Texts.Count, y)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLongprintBreaksAtLineEndsAndInsideALongWord()
        UI.Run(Sub()
                   Dim y As Integer = 0
                   ' A CR LF in the text ends a line by itself, even though the width would hold
                   ' both parts.
                   Printing.TextLongprint(e, "ab" & vbCrLf & "cd", 500, 10, y, 5, 10)
                   Assert.Equal({"ab", "cd"}, rec.Texts.ToArray())
                   rec.Texts.Clear()
                   Dim w As Integer = Width("xxxxx")
                   ' Twenty-three x's with no space, at a width of five, must be cut inside the
                   ' word. The pieces, joined again, give back the whole word.
                   Printing.TextLongprint(e, New String("x"c, 23), w, 10, y, 9, 10)
                   Assert.True(rec.Texts.Count > 3)
                   Assert.Equal(New String("x"c, 23), String.Concat(rec.Texts))
                   Assert.All(rec.Texts, Sub(t) Assert.True(Printing.TextWidth(Nothing, t) <= w))
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLongprintCountsOneLineForEmptyTextAndLineStepZeroLeavesY()
        UI.Run(Sub()
                   Dim y As Integer = 50
                   ' Empty text draws nothing yet still moves y one line, so 50 + 16 = 66.
                   Printing.TextLongprint(e, "", 300, 10, y, 3, 16)
                   Assert.Equal(66, y)
                   Assert.Empty(rec.Texts)
                   ' With a line step of 0, y stays at 66 after one drawn line.
                   Printing.TextLongprint(e, "one line", 300, 10, y, 1, 0)
                   Assert.Equal(66, y)
                   Assert.Equal({"one line"}, rec.Texts.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintdotLineIsDottedAndOffsetLikePrintLine()
        UI.Run(Sub()
                   Printing.alinex = 7 : Printing.aliney = 3
                   Try
                       Printing.PrintdotLine(e, 5, 765, 800, 765)
                   Finally
                       Printing.alinex = 0 : Printing.aliney = 0
                   End Try
                   Assert.Equal(DashStyle.Dot, rec.Pens(0).DashStyle)
                   ' The shared offsets 7 and 3 are added to both ends of the line: 5 + 7 = 12,
                   ' 765 + 3 = 768 and 800 + 7 = 807.
                   Assert.Equal({12.0F, 768.0F, 807.0F, 768.0F}, rec.Ends(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintTextOnAPagePutsTheTextWhereThePageUnitsSay()
        UI.Run(Sub()
                   ' A page whose units are not its dots, as on Mono's printer surface (points under 1/100 inch).
                   Using page As New Bitmap(600, 850)
                       page.SetResolution(72, 72)
                       Using g As Graphics = Graphics.FromImage(page)
                           g.Clear(Color.White)
                           g.PageUnit = GraphicsUnit.Document
                           Dim args As Object = New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing)
                           ' A Nothing text must draw nothing without throwing before the real
                           ' text is drawn.
                           Printing.PrintText(args, Nothing, 10, 10)
                           Printing.PrintText(args, "Direct deposit", 500, 600)
                       End Using
                       ' 500, 600 three-hundredths of an inch is dot 120, 144.
                       Dim inked As Boolean = False
                       For x As Integer = 120 To 160
                           For y As Integer = 144 To 150
                               If page.GetPixel(x, y).GetBrightness() < 0.5 Then inked = True
                           Next
                       Next
                       Assert.True(inked)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLongprintOnAPrinterPageKeepsTheLinesInsideTheWidth()
        UI.Run(Sub()
                   ' A 300 dpi page as Mono's printer gives: PrintText draws a path wider than MeasureString.
                   Using page As New Bitmap(500, 400)
                       page.SetResolution(300, 300)
                       Using g As Graphics = Graphics.FromImage(page)
                           g.Clear(Color.White)
                           ' The font and offsets are shared state, so they are set here and do
                           ' not depend on an earlier test.
                           Printing.PFontName = "Arial" : Printing.PFontSize = 10 : Printing.PFontBold = False
                           Printing.PForeColor = Color.Black : Printing.alinex = 0 : Printing.aliney = 0
                           Dim args As Object = New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing)
                           Dim y As Integer = 10
                           ' The text starts at x 20 with width 300, so the ink should end near
                           ' 320. The x loop runs upward, so right ends at the furthest dark
                           ' column.
                           Printing.TextLongprint(args, String.Join(" ", Enumerable.Repeat("ab", 60)), 300, 20, y, 20, 20)
                       End Using
                       Dim right As Integer = 0
                       For x As Integer = 0 To 499
                           For y As Integer = 0 To 399
                               If page.GetPixel(x, y).GetBrightness() < 0.5 Then right = x
                           Next
                       Next
                       Assert.InRange(right, 280, 321)
                   End Using
               End Sub)
    End Sub

    Friend Shared Sub SetCopies(ByVal c As Control, ByVal n As Integer)
        For Each k As Control In c.Controls
            If TypeOf k Is NumericUpDown Then CType(k, NumericUpDown).Value = n
            ' The search goes through nested controls, so a copies box inside a group is found
            ' too.
            SetCopies(k, n)
        Next
    End Sub

    <Fact>
    Public Sub PrinterSetupAppliesTheChosenPrinterAndCopiesOrGivesZeroOnCancel()
        UI.Run(Sub()
                   Dim installed As String = PrinterSettings.InstalledPrinters(0)
                   Dim doc As New PrintDocument
                   Printing.paperbin = Nothing
                   UI.Answer("Cancel")
                   ' A cancelled dialog returns 0 and leaves paperbin as Nothing.
                   Assert.Equal(0, Printing.PrinterSetup(doc, True, False, PaperKind.A4, 3))
                   Assert.Null(Printing.paperbin)
                   UI.Answer("", Sub(f)
                                     SetCopies(f, 2)
                                     UI.Click(f, "OK")
                                 End Sub)
                   ' OK returns the chosen copies. It also sets the document to the first
                   ' installed printer and sets paperbin.
                   Assert.Equal(2, Printing.PrinterSetup(doc, True, False, PaperKind.A4, 3))
                   Assert.Equal(installed, doc.PrinterSettings.PrinterName)
                   Assert.Equal(2, doc.PrinterSettings.Copies)
                   Assert.NotNull(Printing.paperbin)
               End Sub)
    End Sub

    <Fact>
    Public Sub GetDocketPrinterLeavesTheNameOnCancelAndTakesTheChoiceOnOK()
        UI.Run(Sub()
                   Dim name As String = "Docket Printer"
                   UI.Answer("Cancel")
                   ' The name is passed ByRef. On Cancel it stays the same, and on OK it becomes
                   ' the dialog's printer, here the first installed one.
                   Printing.GetDocketPrinter(name)
                   Assert.Equal("Docket Printer", name)
                   UI.Answer("OK")
                   Printing.GetDocketPrinter(name)
                   Assert.Equal(PrinterSettings.InstalledPrinters(0), name)
               End Sub)
    End Sub
End Class
