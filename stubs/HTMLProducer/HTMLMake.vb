' Stand-in for the HTMLProducer library (not served by any registry): builds the HTML text of the
' e-mail bodies. Texts go in as given, as the callers pass HTML (font tags) inside them.
' Tables run 100% wide; widths are percentages (0 leaves a column's width free); FontName and
' FontSize set the font of the table rows and lines written after them.
Namespace HTMLProducer

    ''' <summary>
    ''' Each table row and each line is appended to one buffer, and HTML wraps that buffer in html
    ''' and body tags on every read. Widths and alignments set after StartTable apply by column
    ''' index to every row until the next StartTable clears them. Cells beyond either array get no
    ''' attribute, and an empty cell is written as a non-breaking space.
    ''' </summary>
    Public Enum HTMLColumnAlignment
        Left
        Center
        Right
    End Enum

    Public Enum HTMLFontStyle
        Normal
        Strong
    End Enum

    Public Enum HTMLTableBorderStyle
        None
        Solid
    End Enum

    Public Class HTMLMake
        Private ReadOnly Body As New System.Text.StringBuilder
        Private Widths As Integer() = {}, Aligns As HTMLColumnAlignment() = {}

        Public Property FontName As String = ""
        Public Property FontSize As Integer

        ''' <summary>The document built so far.</summary>
        Public ReadOnly Property HTML As String
            Get
                Return "<html><body>" & vbCrLf & Body.ToString() & "</body></html>" & vbCrLf
            End Get
        End Property

        Public Sub StartTable(border As HTMLTableBorderStyle)
            Widths = {} : Aligns = {}
            If border = HTMLTableBorderStyle.Solid Then
                Body.Append("<table width=""100%"" border=""1"" cellspacing=""0"" cellpadding=""2"" style=""border-collapse:collapse"">" & vbCrLf)
            Else
                Body.Append("<table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""2"">" & vbCrLf)
            End If
        End Sub

        Public Sub EndTable()
            Body.Append("</table>" & vbCrLf)
        End Sub

        Public Sub ColumnHeaderWidths(percent As Integer())
            Widths = percent
        End Sub

        Public Sub ColumnHeaderAlignments(align As HTMLColumnAlignment())
            Aligns = align
        End Sub

        Public Sub TableHeaderCaptions(captions As String())
            Row("th", captions)
        End Sub

        Public Sub TableAddRow(cells As String())
            Row("td", cells)
        End Sub

        Public Sub TableAddInlineRow(cells As String())
            Row("td", cells)
        End Sub

        Public Sub WriteLine(text As String)
            Body.Append(InFont(text) & "<br>" & vbCrLf)
        End Sub

        Public Sub WriteSpace()
            Body.Append("&nbsp;<br>" & vbCrLf)
        End Sub

        Public Function HTMLSpecialFontString(text As String, font As String, size As Integer, style As HTMLFontStyle) As String
            If style = HTMLFontStyle.Strong Then text = "<strong>" & text & "</strong>"
            Return FontTag(text, font, size)
        End Function

        Public Function HTMLImageLink(path As String) As String
            Return "<img src=""" & path & """>"
        End Function

        Private Sub Row(tag As String, cells As String())
            Body.Append("<tr>")
            For i = 0 To cells.Length - 1
                Body.Append("<" & tag)
                If i < Widths.Length AndAlso Widths(i) > 0 Then Body.Append(" width=""" & Widths(i) & "%""")
                If i < Aligns.Length Then Body.Append(" align=""" & Aligns(i).ToString().ToLower() & """")
                Body.Append(">" & InFont(If(cells(i) = "", "&nbsp;", cells(i))) & "</" & tag & ">")
            Next
            Body.Append("</tr>" & vbCrLf)
        End Sub

        Private Function InFont(text As String) As String
            Return FontTag(text, FontName, FontSize)
        End Function

        Private Shared Function FontTag(text As String, font As String, size As Integer) As String
            If font = "" AndAlso size = 0 Then Return text
            Return "<font" & If(font = "", "", " face=""" & font & """") & If(size = 0, "", " size=""" & size & """") & ">" & text & "</font>"
        End Function
    End Class
End Namespace
