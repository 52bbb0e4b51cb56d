Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing

Module Printing

  ''' <summary>
  ''' Holds any object so it can be passed where the helpers read a late-bound Graphics member.
  ''' </summary>
  Public Class PrintGraphicsWrapper
    Private Obj As Object
    Public Sub New(ByVal Graphics As Object)
      Obj = Graphics
    End Sub
    Public ReadOnly Property Graphics() As Object
      Get
        Graphics = Obj
      End Get
    End Property
  End Class

  Public PFontName As String = "Arial"
  Public PFontSize As Integer = 10
  Public PFontBold As Boolean = False
  Public PFontItalic As Boolean = False
  Public PFontUnderline As Boolean = False
  Public PForeColor As Color = Color.Black
  Public PDrawWidth As Single = 0.5
  Public PFillColor As Color = Color.Black
  ''' <summary>
  ''' Page offset added to every x and y drawn below, so a whole layout can be shifted at once.
  ''' </summary>
  Public alinex, aliney As Integer

  Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" _
(ByVal pszPrinter As String) As Boolean


  Public Sub PrintText(ByRef PrintArgs As Object, ByRef rub As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal leftalign As Boolean = True)

    Dim drawFont As Font
    Dim drawBrush As Brush
    Dim fStyle As FontStyle
    'Create font and brush.
    If PFontBold Then fStyle = FontStyle.Bold
    If PFontItalic Then fStyle = fStyle Or FontStyle.Italic
    If PFontUnderline Then fStyle = fStyle Or FontStyle.Underline
    drawFont = New Font(PFontName, PFontSize, fStyle)
    drawBrush = New SolidBrush(PForeColor)

    If TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs AndAlso PrintArgs.Graphics.DpiX <> 96 Then
      ' On a printer's page (the preview is 96 dpi) Mono takes DrawString's x and y as points, in a
      ' font scaled to match, so text moves and falls off the page; as a path it keeps the page units.
      Dim textPath As Drawing2D.GraphicsPath = PrintedPath(rub, drawFont, x + alinex, y + aliney)
      ' Right alignment treats x as the right edge.
      If Not leftalign Then textPath.Transform(New Drawing2D.Matrix(1, 0, 0, 1, -textPath.GetBounds().Width, 0))
      PrintArgs.Graphics.FillPath(drawBrush, textPath)
    ElseIf leftalign Then
      PrintArgs.Graphics.DrawString(rub, drawFont, drawBrush, x + alinex, y + aliney)
    Else
      ' Right alignment treats x as the right edge: x=500, width 120 and alinex 10 draw from 390.
      If TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs Then
        PrintArgs.Graphics.DrawString(rub, drawFont, drawBrush, x + alinex - PrintArgs.Graphics.MeasureString(rub, drawFont).Width, y + aliney)
      Else
        ' Outside a print page, the text is measured on a screen surface from a new Control, so
        ' the width can differ from the target device.
        Using frm As New Control, measure As Graphics = frm.CreateGraphics
          PrintArgs.Graphics.DrawString(rub, drawFont, drawBrush, x + alinex - measure.MeasureString(rub, drawFont).Width, y + aliney)
        End Using
      End If
    End If
  End Sub

  Public Sub PrintRectangle(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal FillStyle As Integer = 0, Optional ByVal ShadowOffset As Integer = 0)

    Dim aBrush As Brush
    Dim Pen As Pen

    'cast a shadow
    If ShadowOffset > 0 Then
      aBrush = New SolidBrush(Color.DarkGray)
      PrintArgs.Graphics.FillRectangle(aBrush, x + ShadowOffset + alinex, y + ShadowOffset + aliney, width, height)
    End If

    Select Case FillStyle
      Case 1 ' Solid
        aBrush = New SolidBrush(PForeColor)
      Case 2 ' Horizontal
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Horizontal, PForeColor, Color.White)
      Case 3 ' Vertical
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, PForeColor, Color.White)
      Case 4 ' ul - lr diagonal
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedUpwardDiagonal, PForeColor, Color.White)
      Case 5 ' ll - ur
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DashedDownwardDiagonal, PForeColor, Color.White)
      Case 6 ' cross
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Cross, PForeColor, Color.White)
      Case 7 ' diag cross
        aBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, PForeColor, Color.White)
      ' FillStyle 0 and any unlisted value fill white, which still hides the shadow under the box.
      Case Else ' white
        aBrush = New SolidBrush(Color.White)
    End Select

    PrintArgs.Graphics.FillRectangle(aBrush, x + alinex, y + aliney, width, height)

    ' The border is always drawn in PForeColor, whatever the fill.
    Pen = New Pen(PForeColor, PDrawWidth)
    PrintArgs.Graphics.DrawRectangle(Pen, x + alinex, y + aliney, width, height)

  End Sub

  Public Sub PrintLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)

    Dim Pen As Pen
    Pen = New Pen(PForeColor, PDrawWidth)
    PrintArgs.Graphics.DrawLine(Pen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
  End Sub

  Public Function TextWidth(ByRef PrintArgs As Object, ByRef rub As String) As Single

    ' Only PFontName and PFontSize are used; the bold, italic and underline flags are not applied
    ' here.
    Dim drawFont As Font = New Font(PFontName, PFontSize)

    If TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs Then
      Return PrintArgs.Graphics.MeasureString(rub, drawFont).Width
    Else
      Using frm As New Control, measure As Graphics = frm.CreateGraphics
        Return measure.MeasureString(rub, drawFont).Width
      End Using
    End If

  End Function

  Public Function TextHeight(ByRef PrintArgs As Object, ByRef rub As String) As Single

    Dim drawFont As Font = New Font(PFontName, PFontSize)
    If TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs Then
      Return PrintArgs.Graphics.MeasureString(rub, drawFont).Height
    Else
      Using frm As New Control, measure As Graphics = frm.CreateGraphics
        Return measure.MeasureString(rub, drawFont).Height
      End Using
    End If

  End Function

  Public Sub PrintPicture(ByRef PrintArgs As Object, ByRef picSource As PictureBox, ByVal pLeft As Integer, ByVal pTop As Integer,
                  ByVal pWidth As Integer, ByVal pHeight As Integer)

    ' Without an image nothing is drawn.
    If Not (picSource.Image Is Nothing) Then
      PrintArgs.Graphics.DrawImage(picSource.Image, pLeft + alinex, pTop + aliney, pWidth, pHeight)
    Else
    End If

  End Sub

  Public Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As System.Drawing.Image, ByVal LeftPos As Integer, ByVal TopPos As Integer,
                  ByVal Width As Integer, ByVal Height As Integer)
    ' Any error while drawing is ignored and the call simply returns.
    On Error Resume Next

    PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)

  End Sub

  Public Sub LoadPrinter()
    If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
      MsgBox("There are no Printers installed. The Program may not work properly without a Printer installed.", MsgBoxStyle.SystemModal, "No Printer installed")
    Else
      ' A new PrinterSettings reads the Windows default printer; this only warns and changes
      ' nothing.
      Dim a As New Drawing.Printing.PrinterSettings
      If Not (a.DefaultPageSettings.PaperSize.Kind = Drawing.Printing.PaperKind.A4) Then
        MsgBox("Printer Paper Size is set to " & a.DefaultPageSettings.PaperSize.Kind.ToString & " and should be set to A4 size for Bizz Wizz." & Chr(13) & " It is recommended that you fix this setting in the Windows Printer Settings before you continue.", MsgBoxStyle.SystemModal, "Paper Size set incorrectly")
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns the copy count; 0 means the dialog was cancelled.
  ''' </summary>
  Public Function PrinterSetup(ByVal Doc As System.Drawing.Printing.PrintDocument, Optional ByVal ShowDialog As Boolean = False, Optional ByVal Landscape As Boolean = False, Optional ByVal PaperKind As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4, Optional ByVal pCopies As Integer = 1) As Integer

    PrinterSetup = pCopies
    On Error GoTo AttemptOnPaperSizeFailure

    Doc.DefaultPageSettings.Landscape = Landscape

    If ShowDialog = True Then
      ' The dialog works on a separate document, so Doc is not given to it.
      Dim fDoc As New System.Drawing.Printing.PrintDocument
      With SetupDialog()
        fDoc.DefaultPageSettings.Landscape = Landscape
        .Document = fDoc
        .PrinterSettings.Copies = PrinterSetup
        If .ShowDialog = Windows.Forms.DialogResult.OK Then
          PrinterSetup = .PrinterSettings.Copies
          Dim DefaultPrinterSet As String = .PrinterSettings.PrinterName
          ' The chosen printer becomes the Windows default (on Windows only) and prints Doc next.
          WindowsDefaultPrinter(DefaultPrinterSet)
          .PrinterSettings.PrinterName = DefaultPrinterSet
          Doc.PrinterSettings.PrinterName = DefaultPrinterSet
          Doc.PrinterSettings.Copies = CShort(PrinterSetup)
          paperbin = .PrinterSettings.DefaultPageSettings.PaperSource
        Else
          PrinterSetup = 0
        End If
        ' Detaches the scratch document so the dialog keeps no reference to it.
        .Document = Nothing
      End With
    End If

    If Not Doc.DefaultPageSettings.PaperSize.Kind = PaperKind Then
      If MsgBox("Default Printer Paper Size is set to " & Doc.DefaultPageSettings.PaperSize.Kind.ToString & Chr(13) & "Do you wish to Temporarily Set it to A4?", MsgBoxStyle.YesNo, "Paper Size set incorrectly") = vbYes Then
        Dim I, pcount, PaperIndex As Integer
        ' If no size matches, PaperIndex stays -1 and the lookup below raises, which lands in the
        ' handler.
        PaperIndex = -1
        pcount = Doc.PrinterSettings.PaperSizes.Count
        For I = 0 To pcount - 1
          If PaperKind = Doc.PrinterSettings.PaperSizes(I).Kind Then
            PaperIndex = I
            Exit For
          End If
        Next
        Doc.DefaultPageSettings.PaperSize = Doc.PrinterSettings.PaperSizes(PaperIndex)
      End If
    End If

    ' Keeps normal flow out of the error handler.
    Exit Function

AttemptOnPaperSizeFailure:
    ' On error the function returns whatever copy count was set before the failure.
    MsgBox("Printer Paper Size can not be set!  Please Check if printer is set to A4 ", MsgBoxStyle.SystemModal, "Printer")

  End Function

  ''' <summary>
  ''' The paper tray chosen in the last confirmed PrinterSetup dialog; Nothing until then.
  ''' </summary>
  Public paperbin As System.Drawing.Printing.PaperSource

  Private pDialog As PrintDialog

  Private Sub WindowsDefaultPrinter(ByVal name As String)
    If System.Environment.OSVersion.Platform = System.PlatformID.Win32NT Then
      Try
        SetDefaultPrinter(name)
      Catch
      End Try
    End If
  End Sub

  ' The module's own printer dialog, made on first use and shared by PrinterSetup and GetDocketPrinter.
  Private Function SetupDialog() As PrintDialog
    If pDialog Is Nothing Then pDialog = New PrintDialog
    Return pDialog
  End Function

  Private measureGraphics As Graphics

  ' The outline of text at x, y in page units (1/100 inch); a text never set (Nothing) adds nothing,
  ' as DrawString draws nothing for it.
  Private Function PrintedPath(ByVal rub As String, ByVal drawFont As Font, ByVal x As Single, ByVal y As Single) As Drawing2D.GraphicsPath
    PrintedPath = New Drawing2D.GraphicsPath
    PrintedPath.AddString(rub & "", drawFont.FontFamily, drawFont.Style, drawFont.SizeInPoints * 100 / 72, New PointF(x, y), StringFormat.GenericDefault)
  End Function

  ' The width of text in the font PrintText draws with (off a print page: on a screen surface).
  Private Function PrintedWidth(ByRef PrintArgs As Object, ByVal rub As String) As Single
    Dim fStyle As FontStyle
    If PFontBold Then fStyle = FontStyle.Bold
    If PFontItalic Then fStyle = fStyle Or FontStyle.Italic
    If PFontUnderline Then fStyle = fStyle Or FontStyle.Underline
    Dim drawFont As New Font(PFontName, PFontSize, fStyle)
    If TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs AndAlso PrintArgs.Graphics.DpiX <> 96 Then
      ' PrintText draws a path there, wider than MeasureString says: measure the path.
      Return PrintedPath(rub, drawFont, 0, 0).GetBounds().Right
    ElseIf TypeOf PrintArgs Is Drawing.Printing.PrintPageEventArgs Then
      Return PrintArgs.Graphics.MeasureString(rub, drawFont).Width
    Else
      If measureGraphics Is Nothing Then measureGraphics = New Control().CreateGraphics
      Return measureGraphics.MeasureString(rub, drawFont).Width
    End If
  End Function

  ''' <summary>
  ''' Prints text word-wrapped into width from x, at most maxLines lines, y growing by lineStep a line
  ''' (at least one line). Wrapped lines start at nextX when it is above 0, keeping the right edge x + width.
  ''' </summary>
  Public Sub TextLongprint(ByRef e As Object, ByVal text As String, ByVal width As Integer, ByVal x As Integer, ByRef y As Integer,
                           ByVal maxLines As Integer, ByVal lineStep As Integer, Optional ByVal nextX As Integer = 0)
    Dim n, lx, avail, lo, hi, m, cut, sp As Integer
    Dim para, rest, lin As String
    For Each para In (text & "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
      rest = RTrim(para)
      Do
        If n >= maxLines Then Exit For
        lx = x : avail = width
        If n > 0 And nextX > 0 Then lx = nextX : avail = x + width - nextX
        ' The longest start of rest that fits, then back to its last space.
        lo = 1 : hi = Len(rest)
        Do While lo < hi
          m = (lo + hi + 1) \ 2
          If PrintedWidth(e, Left(rest, m)) <= avail Then lo = m Else hi = m - 1
        Loop
        cut = lo
        If cut < Len(rest) Then
          sp = InStrRev(Left(rest, cut + 1), " ")
          If sp > 1 Then cut = sp - 1
        End If
        lin = Left(rest, cut)
        If lin <> "" Then PrintText(e, lin, lx, y)
        y += lineStep
        n += 1
        rest = LTrim(Mid(rest, cut + 1))
      Loop While rest <> ""
    Next
    If n = 0 Then y += lineStep
  End Sub

  ''' <summary>
  ''' A dotted line (a perforation) in PForeColor and PDrawWidth, offset like PrintLine.
  ''' </summary>
  Public Sub PrintdotLine(ByRef PrintArgs As Object, ByVal x As Integer, ByVal y As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
    Dim Pen As New Pen(PForeColor, PDrawWidth)
    Pen.DashStyle = Drawing2D.DashStyle.Dot
    PrintArgs.Graphics.DrawLine(Pen, x + alinex, y + aliney, x2 + alinex, y2 + aliney)
  End Sub

  ''' <summary>
  ''' Picks the docket or label printer: name is preselected when installed, and set on OK only.
  ''' </summary>
  Public Sub GetDocketPrinter(ByRef name As String)
    If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then LoadPrinter() : Exit Sub
    With SetupDialog()
      .Document = Nothing
      .PrinterSettings = New Drawing.Printing.PrinterSettings
      Dim p As String
      For Each p In Drawing.Printing.PrinterSettings.InstalledPrinters
        If p = Trim(name) Then .PrinterSettings.PrinterName = p
      Next
      If .ShowDialog = Windows.Forms.DialogResult.OK Then name = .PrinterSettings.PrinterName
    End With
  End Sub

  ' The licence store: one record of pupln bytes in <prefix>sysbt7.dll beside Util.fil.
  Public Const pupln As Integer = 40
  Structure pupfile
    <VBFixedString(8)> Public startDate0 As String
    <VBFixedString(4)> Public days0 As String
    <VBFixedString(6)> Public keyCode0 As String
  End Structure
  Public pupfile0 As pupfile

  ' Runs when the start check finds no days left; a test may put its own routine here.
  Friend PUPRunOut As System.Action = AddressOf PUPEndProgram

  Private Sub PUPEndProgram()
    MsgBox("The trial period has run out; use Unlock in the menu.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Trial")
    End
  End Sub

  Friend Function PUPStore(ByVal prefix As String) As String
    Return UCase(Trim(prefix)) & "sysbt7.dll"
  End Function

  Friend Function PUPRead(ByVal prefix As String) As Boolean
    If Not System.IO.File.Exists(PUPStore(prefix)) Then Return False
    Dim f As Integer = FreeFile()
    FileOpen(f, PUPStore(prefix), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, pupln)
    FileGet(f, pupfile0, 1)
    FileClose(f)
    Return True
  End Function

  Friend Sub PUPWrite(ByVal prefix As String)
    Dim f As Integer = FreeFile()
    FileOpen(f, PUPStore(prefix), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, pupln)
    FilePut(f, pupfile0, 1)
    FileClose(f)
  End Sub

  Private Sub PUPNew(ByVal prefix As String, ByVal days As Integer)
    pupfile0.startDate0 = Format(Today, "yyyyMMdd")
    pupfile0.days0 = CStr(days)
    pupfile0.keyCode0 = CStr(New System.Random().Next(100000, 1000000))
    PUPWrite(prefix)
  End Sub

  ''' <summary>
  ''' The licence routine. Mode 1 sets the days from today, 2 gives the key code, 3 checks an unlock code
  ''' (no unlock algorithm is known, so every code is refused: value = ""), 4 is the start check (ends
  ''' the program at 0 days), 5 gives the days left.
  ''' </summary>
  Public Sub PUP(ByVal prefix As String, ByRef value As String, ByVal mode As Integer)
    If mode = 3 Then value = "" : Exit Sub
    If Not PUPRead(prefix) Then PUPNew(prefix, 30)
    Select Case mode
      Case 1
        pupfile0.startDate0 = Format(Today, "yyyyMMdd")
        pupfile0.days0 = CStr(CInt(Val(value)))
        PUPWrite(prefix)
      Case 2
        value = Trim(pupfile0.keyCode0)
      Case 4, 5
        Dim start As Date = Date.ParseExact(Trim(pupfile0.startDate0), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
        Dim daysLeft As Integer = CInt(Val(pupfile0.days0)) - CInt((Today - start).TotalDays)
        If daysLeft < 0 Then daysLeft = 0
        value = CStr(daysLeft)
        If mode = 4 And daysLeft = 0 Then PUPRunOut()
    End Select
  End Sub

End Module
