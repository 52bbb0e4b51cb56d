' Stand-in for RareFind.DigitalDocumentCreation.Graphics (print-to-file; not served by any registry).
' The suite's print helpers draw on it late-bound as on a System.Drawing.Graphics, in hundredths of an
' inch on an A4 page. Each page is drawn onto a 200 dpi bitmap; EndDoc writes the file that Save.FileName
' of the selected format names: PDF through PDFsharp (one page image per PDF page), JPG/BMP through
' System.Drawing (page 2 on as name_2.jpg ...), HTML as a page file showing the page images, DOC (a Word
' document) and XLS (a sheet) through the Open XML SDK holding each page's text lines in reading order.
' A "\" in a file name counts as a folder separator; the folder is made when missing. Licence key,
' dialogs (properties, progress) and OpenFolder are held only: the export runs silently.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports S = DocumentFormat.OpenXml.Spreadsheet
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace RareFind.DigitalDocumentCreation

    Public Class Graphics
        Inherits Component

        Private Const Dpi = 200, PageW = 827, PageH = 1169 ' A4 in hundredths of an inch
        Private Class TextRun
            Public X, Y, H As Single, S As String
        End Class
        ' Each finished page as a PNG file in the temp folder, deleted by EndDoc.
        Private Pages As New List(Of String)
        Private Texts As New List(Of List(Of TextRun))
        Private Page As Bitmap, G As System.Drawing.Graphics

        Public Property LicenseKey As String = ""
        Public Property SelectedFormat As DocumentFormats = DocumentFormats.PDF
        Public Property SilentMode As Boolean
        Public Property ShowPropertiesDialog As Boolean
        Public Property ShowProgressDialog As Boolean
        Public Property OutputToStream As Boolean
        Public Property UserStream As Stream
        Public Property DOCProperties As New DOCFile
        Public Property ExcelProperties As New ExcelFile
        Public Property HTMLProperties As New HTMLFile
        Public Property ImageProperties As New ImageProperties
        Public Property PDFProperties As New PDFFile
        Public Property XMLProperties As New XMLFile

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginDoc()
            DeletePages() : Texts.Clear()
        End Sub

        Public Sub BeginPage()
            If Page IsNot Nothing Then EndPage()
            Page = New Bitmap(PageW * Dpi \ 100, PageH * Dpi \ 100)
            G = System.Drawing.Graphics.FromImage(Page)
            G.Clear(Color.White)
            G.ScaleTransform(Dpi / 100, Dpi / 100)
            G.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            Texts.Add(New List(Of TextRun))
        End Sub

        Public Sub EndPage()
            If Page Is Nothing Then Exit Sub
            G.Dispose()
            ' libgdiplus is not safe against another thread (the finalizer, freeing the callers'
            ' fonts) using it at the same time. A save to a stream calls back into managed code for
            ' each block, so a collection can run those finalizers mid-save (a hang was seen there
            ' in a long test run). So pending finalizers run first, and the page is saved to a
            ' file, which stays inside libgdiplus.
            GC.Collect() : GC.WaitForPendingFinalizers()
            Dim file = Path.Combine(Path.GetTempPath(), "rarefind-" & Guid.NewGuid().ToString("N") & ".png")
            Page.Save(file, ImageFormat.Png) : Pages.Add(file)
            Page.Dispose() : Page = Nothing
        End Sub

        Public Sub EndDoc()
            EndPage()
            Dim file As String
            Select Case SelectedFormat
                Case DocumentFormats.PDF : file = SavePdf()
                Case DocumentFormats.HTML : file = SaveHtml()
                Case DocumentFormats.Word : file = SaveDoc()
                Case DocumentFormats.Excel : file = SaveXls()
                Case Else : file = SaveImages()
            End Select
            DeletePages()
            If Settings().Save.ViewCreatedFile Then
                Try
                    Process.Start(file)
                Catch
                End Try
            End If
        End Sub

        Private Sub DeletePages()
            For Each f In Pages
                Try : System.IO.File.Delete(f) : Catch : End Try
            Next
            Pages.Clear()
        End Sub

        ' Drawing, as on System.Drawing.Graphics.
        Public Sub DrawString(s As String, font As Font, brush As Brush, x As Single, y As Single)
            Using f = Units(font)
                G.DrawString(s, f, brush, x, y)
                If Not String.IsNullOrEmpty(s) Then Texts(Texts.Count - 1).Add(New TextRun With {.X = x, .Y = y, .H = f.GetHeight(G), .S = s})
            End Using
        End Sub
        Public Function MeasureString(s As String, font As Font) As SizeF
            Using f = Units(font)
                Return G.MeasureString(s, f)
            End Using
        End Function
        Public Sub DrawLine(pen As Pen, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            G.DrawLine(pen, x1, y1, x2, y2)
        End Sub
        Public Sub DrawRectangle(pen As Pen, x As Single, y As Single, w As Single, h As Single)
            G.DrawRectangle(pen, x, y, w, h)
        End Sub
        Public Sub FillRectangle(brush As Brush, x As Single, y As Single, w As Single, h As Single)
            G.FillRectangle(brush, x, y, w, h)
        End Sub
        Public Sub DrawImage(img As Image, x As Single, y As Single, w As Single, h As Single)
            If img IsNot Nothing Then G.DrawImage(img, x, y, w, h)
        End Sub

        ''' <summary>The font sized in page units (hundredths of an inch), whatever the bitmap's dpi.</summary>
        Private Shared Function Units(font As Font) As Font
            Return New Font(font.FontFamily, font.SizeInPoints * 100 / 72, font.Style, GraphicsUnit.Pixel)
        End Function

        Private Function Settings() As Main
            Select Case SelectedFormat
                Case DocumentFormats.PDF : Return PDFProperties
                Case DocumentFormats.HTML : Return HTMLProperties
                Case DocumentFormats.Word : Return DOCProperties
                Case DocumentFormats.Excel : Return ExcelProperties
                Case Else : Return ImageProperties
            End Select
        End Function

        Private Shared Function LocalPath(name As String) As String
            Return name.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        ''' <summary>The file to write, its folder made when missing.</summary>
        Private Function Target() As String
            Dim f = Path.GetFullPath(LocalPath(Settings().Save.FileName))
            Directory.CreateDirectory(Path.GetDirectoryName(f))
            Return f
        End Function

        ''' <summary>Page n's file: the file itself for page 1, name_n.ext after it.</summary>
        Private Shared Function PageFile(file As String, n As Integer, ext As String) As String
            Return Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file) & If(n > 1, "_" & n, "") & ext)
        End Function

        Private Function SaveImages() As String
            Dim file = Target()
            Dim fmt = If(SelectedFormat = DocumentFormats.BMP, ImageFormat.Bmp, ImageFormat.Jpeg)
            For n = 1 To Pages.Count
                Using img As New Bitmap(Pages(n - 1))
                    img.SetResolution(Dpi, Dpi)
                    img.Save(PageFile(file, n, Path.GetExtension(file)), fmt)
                End Using
            Next
            Return file
        End Function

        Private Function SavePdf() As String
            Dim file = Target()
            Using doc As New PdfSharp.Pdf.PdfDocument
                For Each p In Pages
                    Dim pg = doc.AddPage()
                    pg.Width = XUnit.FromInch(PageW / 100) : pg.Height = XUnit.FromInch(PageH / 100)
                    Using gfx = XGraphics.FromPdfPage(pg), img = XImage.FromFile(p)
                        gfx.DrawImage(img, 0, 0, pg.Width.Point, pg.Height.Point)
                    End Using
                Next
                doc.Save(file)
            End Using
            Return file
        End Function

        Private Function SaveHtml() As String
            Dim file = Target(), h = HTMLProperties
            Dim dir = If(h.ImageFolder = "", Path.GetDirectoryName(file), Path.GetFullPath(LocalPath(h.ImageFolder)))
            Directory.CreateDirectory(dir)
            Dim html As New System.Text.StringBuilder("<html><head><title>" & Path.GetFileNameWithoutExtension(file) & "</title></head><body>" & vbLf)
            For n = 1 To Pages.Count
                Dim img = Path.Combine(dir, Path.GetFileNameWithoutExtension(file) & "_" & n & ".png")
                System.IO.File.Copy(Pages(n - 1), img, True)
                html.Append("<p><img src=""" & Uri.UnescapeDataString(New Uri(file).MakeRelativeUri(New Uri(img)).ToString()) & """ width=""" & PageW & """ alt=""page " & n & """></p>" & vbLf)
            Next
            System.IO.File.WriteAllText(file, html.Append("</body></html>" & vbLf).ToString())
            Return file
        End Function

        Private Function SaveDoc() As String
            Dim file = Target()
            Using d = WordprocessingDocument.Create(file, WordprocessingDocumentType.Document)
                Dim body As New W.Body
                d.AddMainDocumentPart().Document = New W.Document(body)
                For n = 0 To Texts.Count - 1
                    If n > 0 Then body.AppendChild(New W.Paragraph(New W.Run(New W.Break With {.Type = W.BreakValues.Page})))
                    For Each line In TextLines(Texts(n))
                        Dim run As New W.Run
                        For i = 0 To line.Count - 1
                            If i > 0 Then run.AppendChild(New W.TabChar)
                            run.AppendChild(New W.Text(line(i)) With {.Space = SpaceProcessingModeValues.Preserve})
                        Next
                        body.AppendChild(New W.Paragraph(run))
                    Next
                Next
            End Using
            Return file
        End Function

        Private Function SaveXls() As String
            Dim file = Target()
            Using d = SpreadsheetDocument.Create(file, SpreadsheetDocumentType.Workbook)
                Dim wb = d.AddWorkbookPart(), ws = wb.AddNewPart(Of WorksheetPart)(), data As New S.SheetData
                wb.Workbook = New S.Workbook : ws.Worksheet = New S.Worksheet(data)
                wb.Workbook.AppendChild(New S.Sheets(New S.Sheet With {.Id = wb.GetIdOfPart(ws), .SheetId = 1UI, .Name = "Sheet1"}))
                For Each tp In Texts
                    For Each line In TextLines(tp)
                        data.AppendChild(New S.Row(line.Select(Function(t) New S.Cell With {.DataType = S.CellValues.InlineString, .InlineString = New S.InlineString(New S.Text(t))})))
                    Next
                Next
            End Using
            Return file
        End Function

        ''' <summary>A page's text runs as lines (runs whose tops lie within half a line), left to right.</summary>
        Private Shared Function TextLines(page As List(Of TextRun)) As List(Of List(Of String))
            Dim lines As New List(Of List(Of TextRun))
            For Each r In page.OrderBy(Function(t) t.Y)
                If lines.Count = 0 OrElse r.Y > lines.Last()(0).Y + lines.Last()(0).H / 2 Then lines.Add(New List(Of TextRun))
                lines.Last().Add(r)
            Next
            Return lines.Select(Function(l) l.OrderBy(Function(t) t.X).Select(Function(t) t.S).ToList()).ToList()
        End Function
    End Class
End Namespace
