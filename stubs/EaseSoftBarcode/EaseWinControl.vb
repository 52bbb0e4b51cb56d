' Stand-in for the EaseSoftBarcode label control (not served by any registry). Only the members the
' suite calls. Picture is the label: top comment, the bars of TextToEncode, the text under them and
' the bottom comment, with the margins given in thousandths of an inch at ResolutionDPI.
' The bars are encoded for real by ZXing.Net (Code 39 with full ASCII, Code 128, Codabar, Code 93,
' Interleaved 2 of 5, EAN-13, EAN-8, UPC-A, UPC-E with number system 0 or 1); Standard (industrial)
' 2 of 5 and Postnet are encoded here. Delivery is drawn as its text alone (no encoder for it).
' AddCheckDigit appends the optional check digit of Code 39 (mod 43) and the 2 of 5 codes (mod 10);
' the other codes carry their own. The PDF417 and Data Matrix settings are held only.
Imports ZXing

Namespace EaseSoftBarcode

    Public Enum Symbology
        Code39
        Code128
        Codabar
        Code93
        Delivery
        Interleaved25
        Standard25
        Postnet
        EAN13
        EAN8
        UPCA
        UPCE0
        UPCE1
    End Enum

    Public Class EaseWinControl
        Inherits Control

        Private Const Code39Set = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. $/+%"
        Private Shared ReadOnly TwoOfFive As String() = {"NNWWN", "WNNNW", "NWNNW", "WWNNN", "NNWNW", "WNWNN", "NWWNN", "NNNWW", "WNNWN", "NWNWN"}

        Public Property AddCheckDigit As Boolean
        Public Property AddCheckDigitToText As Boolean
        Public Property BarHeight As Double = 400
        Public Property BottomComment As String = ""
        Public Property BottomCommentBottomMargin As Double
        Public Property BottomCommentLeftMargin As Double
        Public Property DataMatrixModuleSize As Byte
        Public Property LeftMargin As Double = 10
        Public Property NarrowBarWidth As Double = 10
        Public Property PDFAspectRatio As Double
        Public Property PDFModuleHeight As Double
        Public Property PDFModuleWidth As Double
        Public Property ResolutionDPI As Integer = 600
        Public Property SymbologyID As Symbology = Symbology.Code128
        Public Property TextMargin As Double
        Public Property TextToEncode As String = ""
        Public Property TopComment As String = ""
        Public Property TopCommentLeftMargin As Double
        Public Property TopCommentTopMargin As Double
        Public Property TopMargin As Double = 10

        ''' <summary>The label as a bitmap at ResolutionDPI.</summary>
        Public ReadOnly Property Picture As Image
            Get
                Dim text = If(TextToEncode, "").Trim(), shown = text, bars As List(Of Integer) = Nothing
                Try
                    Dim full = WithCheckDigit(text)
                    If AddCheckDigitToText Then shown = full
                    bars = Encode(full)
                Catch ex As Exception
                    shown = text & " (" & ex.Message & ")"
                End Try
                Dim m = Math.Max(1, Dots(NarrowBarWidth)), barH = Dots(BarHeight), x0 = Dots(LeftMargin)
                Dim w = x0 * 2 + If(bars Is Nothing, 0, bars.Count * m)
                Using probe As New Bitmap(1, 1), pg = Graphics.FromImage(probe), f As New Font(Font.FontFamily, Font.SizeInPoints * ResolutionDPI / 72, Font.Style, GraphicsUnit.Pixel)
                    Dim textH = CInt(f.GetHeight(pg)) + 1
                    For Each s In {TopComment, shown, BottomComment}
                        w = Math.Max(w, x0 * 2 + CInt(pg.MeasureString(s, f).Width))
                    Next
                    Dim h = Dots(TopMargin) * 2 + Dots(TopCommentTopMargin) + If(TopComment = "", 0, textH) + If(bars Is Nothing, 0, barH) +
                            Dots(TextMargin) + textH + If(BottomComment = "", 0, textH + Dots(BottomCommentBottomMargin))
                    Dim bmp As New Bitmap(w, h)
                    bmp.SetResolution(ResolutionDPI, ResolutionDPI)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        Dim y = Dots(TopMargin) + Dots(TopCommentTopMargin)
                        If TopComment <> "" Then g.DrawString(TopComment, f, Brushes.Black, Dots(TopCommentLeftMargin), y) : y += textH
                        If bars IsNot Nothing Then
                            For i = 0 To bars.Count - 1
                                ' 1 is a bar, 2 a short (half) Postnet bar
                                If bars(i) = 1 Then g.FillRectangle(Brushes.Black, x0 + i * m, y, m, barH)
                                If bars(i) = 2 Then g.FillRectangle(Brushes.Black, x0 + i * m, y + barH * 6 \ 10, m, barH - barH * 6 \ 10)
                            Next
                            y += barH
                        End If
                        y += Dots(TextMargin)
                        Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                            g.DrawString(shown, f, Brushes.Black, New RectangleF(0, y, w, textH), sf)
                        End Using
                        y += textH
                        If BottomComment <> "" Then g.DrawString(BottomComment, f, Brushes.Black, Dots(BottomCommentLeftMargin), y)
                    End Using
                    Return bmp
                End Using
            End Get
        End Property

        Private Function Dots(thousandths As Double) As Integer
            Return CInt(thousandths * ResolutionDPI / 1000)
        End Function

        Private Function WithCheckDigit(text As String) As String
            If Not AddCheckDigit Then Return text
            Select Case SymbologyID
                Case Symbology.Code39
                    If text.ToUpper() <> text OrElse text.Any(Function(c) Code39Set.IndexOf(c) < 0) Then Return text
                    Return text & Code39Set(text.Sum(Function(c) Code39Set.IndexOf(c)) Mod 43)
                Case Symbology.Interleaved25, Symbology.Standard25
                    Return text & Mod10(text)
            End Select
            Return text
        End Function

        ''' <summary>Check digit: weights 3 and 1 from the right, to the next ten.</summary>
        Private Shared Function Mod10(digits As String) As Integer
            Dim sum = 0
            For i = 0 To digits.Length - 1
                sum += Val(digits(digits.Length - 1 - i)) * If(i Mod 2 = 0, 3, 1)
            Next
            Return (10 - sum Mod 10) Mod 10
        End Function

        ''' <summary>The modules left to right: 0 space, 1 bar, 2 short bar; Nothing for no bars.</summary>
        Private Function Encode(text As String) As List(Of Integer)
            If text = "" OrElse SymbologyID = Symbology.Delivery Then Return Nothing
            Dim bars As New List(Of Integer)
            If SymbologyID <> Symbology.Standard25 AndAlso SymbologyID <> Symbology.Postnet Then
                Dim fmt = {BarcodeFormat.CODE_39, BarcodeFormat.CODE_128, BarcodeFormat.CODABAR, BarcodeFormat.CODE_93, 0,
                           BarcodeFormat.ITF, 0, 0, BarcodeFormat.EAN_13, BarcodeFormat.EAN_8, BarcodeFormat.UPC_A,
                           BarcodeFormat.UPC_E, BarcodeFormat.UPC_E}(SymbologyID)
                If SymbologyID = Symbology.Interleaved25 AndAlso text.Length Mod 2 = 1 Then text = "0" & text
                If SymbologyID = Symbology.UPCE0 AndAlso text.Length = 6 Then text = "0" & text
                If SymbologyID = Symbology.UPCE1 AndAlso text.Length = 6 Then text = "1" & text
                Dim m = New MultiFormatWriter().encode(text, fmt, 0, 1) ' with ZXing's quiet zones
                For x = 0 To m.Width - 1 : bars.Add(If(m(x, 0), 1, 0)) : Next
                Return bars
            End If
            If text.Any(Function(c) Not Char.IsDigit(c)) Then Throw New ArgumentException("digits only")
            If SymbologyID = Symbology.Postnet Then
                ' frame bar, five bars a digit (two of them tall), the check digit, frame bar
                bars.AddRange({1, 0})
                For Each c In text & ((10 - text.Sum(Function(d) Val(d)) Mod 10) Mod 10)
                    For Each b In {"11000", "00011", "00101", "00110", "01001", "01010", "01100", "10001", "10010", "10100"}(Val(c))
                        bars.AddRange({If(b = "1"c, 1, 2), 0})
                    Next
                Next
                bars.Add(1)
                Return bars
            End If
            ' Standard 2 of 5: start WWN, five bars a digit, stop WNW; wide bars 3 modules, narrow spaces;
            ' quiet zones of 10 modules
            bars.AddRange(New Integer(9) {})
            For Each b In "WWN" & String.Concat(text.Select(Function(c) TwoOfFive(Val(c)))) & "WNW"
                bars.AddRange(If(b = "W"c, {1, 1, 1, 0}, {1, 0}))
            Next
            bars.AddRange(New Integer(8) {})
            Return bars
        End Function
    End Class
End Namespace
