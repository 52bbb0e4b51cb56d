' Stand-in for the ComponentOne C1.Win.C1BarCode control (not served by any registry). Only the
' members the suite calls. The bars of Text are encoded for real by ZXing.Net as Code 39, which
' switches to full-ASCII (extended) Code 39 for characters such as "(" and ")".
' BarHeight is the bar height and BarWide the width of a narrow bar, in pixels; ShowText writes
' Text under the bars in the control's Font. The control itself draws nothing (the suite keeps it
' hidden and prints GetImage); SizeMode is held only.
Imports System.Drawing.Imaging
Imports ZXing

Namespace C1.Win.C1BarCode

    Public Enum CodeTypeEnum
        Ansi39x
    End Enum

    Public Class C1BarCode
        Inherits Control

        Public Property BarHeight As Integer = 30
        Public Property BarWide As Integer = 1
        Public Property CodeType As CodeTypeEnum = CodeTypeEnum.Ansi39x
        Public Property ShowText As Boolean = True
        Public Property SizeMode As PictureBoxSizeMode

        ''' <summary>The barcode of Text as a bitmap (the format is that of a bitmap in memory).</summary>
        Public Function GetImage(format As ImageFormat) As Image
            Dim w = Math.Max(1, BarWide), textH = If(ShowText, CInt(Font.GetHeight()) + 2, 0)
            Dim bars = If(Text = "", Nothing, New MultiFormatWriter().encode(Text, BarcodeFormat.CODE_39, 0, 1)) ' with quiet zones
            Dim bmp As New Bitmap(If(bars Is Nothing, 1, bars.Width * w), Math.Max(1, BarHeight) + textH)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                For x = 0 To If(bars Is Nothing, 0, bars.Width) - 1
                    If bars(x, 0) Then g.FillRectangle(Brushes.Black, x * w, 0, w, BarHeight)
                Next
                If ShowText Then
                    Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(Text, Font, Brushes.Black, New RectangleF(0, BarHeight + 1, bmp.Width, textH), sf)
                    End Using
                End If
            End Using
            Return bmp
        End Function
    End Class
End Namespace
