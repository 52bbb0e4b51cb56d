' Stand-in for RareFind.DigitalDocumentCreation (not served by any registry): the option objects that the
' forms' designers set. Only FileName and ViewCreatedFile of Save and ImageFolder of HTML are acted on;
' the rest are held as set. A setter given Nothing (a designer reading a .resx key that holds no
' object) keeps the default object.
Namespace RareFind.DigitalDocumentCreation

    ''' <summary>
    ''' Every format's option class inherits Main, so Save.FileName can be read for whichever format
    ''' is selected. Several names share each of this enum's six values, so JPG, Jpeg and Image
    ''' compare equal. Among the object-valued options, only Main's Save and PageProperties and
    ''' HTMLFile's Navigator, Pages and StyleSheet start filled. Every other option object reads as
    ''' Nothing until it is set.
    ''' </summary>
    Public Enum DocumentFormats
        Word = 0 : DOC = 0 : MicrosoftWord = 0 : MicrosoftWordDOC = 0
        HTML = 1 : HTM = 1 : HyperTextML = 1
        Image = 2 : JPG = 2 : Jpeg = 2 : Image_Format_JPG = 2
        PDF = 3 : PortableDocFormat = 3
        Excel = 4 : XLS = 4
        BMP = 5
    End Enum

    Public Class SaveProperties
        Public Property FileName As String = ""
        Public Property ViewCreatedFile As Boolean
        Public Property OpenFolder As Boolean
        Public Property CreateNewFolder As Boolean
    End Class

    Public Class PageInfo
    End Class

    Public Class DocumentProperties
    End Class

    ''' <summary>What every format's properties hold: where to save and the page.</summary>
    Public Class Main
        Private _save As New SaveProperties, _page As New PageInfo
        Public Property Save As SaveProperties
            Get
                Return _save
            End Get
            Set(value As SaveProperties)
                If value IsNot Nothing Then _save = value
            End Set
        End Property
        Public Property PageProperties As PageInfo
            Get
                Return _page
            End Get
            Set(value As PageInfo)
                If value IsNot Nothing Then _page = value
            End Set
        End Property
    End Class

    Public Class ImageProperties
        Inherits Main
        Public Property ImageAttributes As Images.ImageProperties
    End Class

    Public Class DOCFile
        Inherits Main
        Public Property DocumentInfo As DocumentProperties
        Public Property GraphicDataInBinary As Boolean
        Public Property Image As ImageProperties
        Public Property OutputAccuracy As WordDocument.DocOutputAccuracy
    End Class

    Public Class ExcelFile
        Inherits Main
        Public Property Cells As ExcelDocument.CellProperties
        Public Property Objects As ExcelDocument.ObjectProperties
        Public Property Sheets As ExcelDocument.SheetProperties
    End Class

    Public Class HTMLFile
        Inherits Main
        Private _nav As New HTMLDocument.HTMLPageNavigation, _pages As New HTMLDocument.HTMLPages, _css As New HTMLDocument.HTMLStyleSheet
        Public Property DocumentInfo As DocumentProperties
        Public Property GenerateIndexPage As Boolean
        Public Property Image As ImageProperties
        ''' <summary>Folder for the page images; empty means beside the page file.</summary>
        Public Property ImageFolder As String = ""
        Public Property JavaScript As HTMLDocument.HTMLJavaScript
        Public Property Navigator As HTMLDocument.HTMLPageNavigation
            Get
                Return _nav
            End Get
            Set(value As HTMLDocument.HTMLPageNavigation)
                If value IsNot Nothing Then _nav = value
            End Set
        End Property
        Public Property Pages As HTMLDocument.HTMLPages
            Get
                Return _pages
            End Get
            Set(value As HTMLDocument.HTMLPages)
                If value IsNot Nothing Then _pages = value
            End Set
        End Property
        Public Property StyleSheet As HTMLDocument.HTMLStyleSheet
            Get
                Return _css
            End Get
            Set(value As HTMLDocument.HTMLStyleSheet)
                If value IsNot Nothing Then _css = value
            End Set
        End Property
    End Class

    Public Class PDFFile
        Inherits Main
        Public Property Compression As PDFDocument.PDFCompression
        Public Property DocumentInfo As DocumentProperties
        Public Property DocumentSecurity As PDFDocument.PDFDocumentSecurity
        Public Property FontEmbedding As PDFDocument.PDFFontEmbedding
        Public Property Image As ImageProperties
        Public Property SlideShow As PDFDocument.PDFSlideShow
        Public Property ViewerPreferences As PDFDocument.PDFViewerPreferences
    End Class

    Public Class XMLFile
        Inherits Main
        Public Property XMLSettings As XMLDocument.XMLProperties
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.WordDocument
    Public Class DocOutputAccuracy
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.ExcelDocument
    Public Class CellProperties
    End Class
    Public Class ObjectProperties
    End Class
    Public Class SheetProperties
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.HTMLDocument
    Public Class HTMLJavaScript
    End Class
    Public Class HTMLPageNavigation
        Public Property ShowNavigator As Boolean
    End Class
    Public Class HTMLPages
        Public Property AllPagesInSingleFile As Boolean
        Public Property PageEndLines As Boolean
    End Class
    Public Class HTMLStyleSheet
        Public Property SaveStylesInCSSFile As Boolean
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.Images
    Public Class ImageProperties
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.PDFDocument
    Public Class PDFCompression
    End Class
    Public Class PDFDocumentSecurity
    End Class
    Public Class PDFFontEmbedding
    End Class
    Public Class PDFSlideShow
    End Class
    Public Class PDFViewerPreferences
    End Class
End Namespace

Namespace RareFind.DigitalDocumentCreation.XMLDocument
    Public Class XMLProperties
    End Class
End Namespace
