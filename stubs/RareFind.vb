' Stand-in for the RareFind DigitalDocumentCreation export component, which can't be had here.
' Written from the calls the order program makes: only the members it uses.
Imports System.ComponentModel

Namespace RareFind.DigitalDocumentCreation

    Public Enum DocumentFormats
        PDF = 0
        DOC = 1
        Word = 1
        HTML = 2
        JPEG = 3
        Image = 3
        IMAGEFORMAT = 3
        XLS = 4
        Excel = 4
        Text = 5
    End Enum

    Public Class SaveProperties
        Public Property FileName As String = ""
        Public Property ViewCreatedFile As Boolean
        Public Property OpenFolder As Boolean
        Public Property CreateNewFolder As Boolean
    End Class

    Public Class DocumentProperties
    End Class
    Public Class ImageProperties
    End Class
    Public Class PageInfo
    End Class

    ''' <summary>Common part of every format's settings; the designers set PageProperties and Save through it.</summary>
    Public Class Main
        Private mSave As New SaveProperties
        Public Property PageProperties As PageInfo
        Public Property DocumentInfo As DocumentProperties
        Public Property Image As ImageProperties
        ' The designers assign Nothing from an empty resource file: the default stays.
        Public Property Save As SaveProperties
            Get
                Return mSave
            End Get
            Set(ByVal value As SaveProperties)
                If value IsNot Nothing Then mSave = value
            End Set
        End Property
    End Class

    Namespace WordDocument
        Public Class DocOutputAccuracy
        End Class
        Public Class DOCProperties
            Inherits Main
            Public Property GraphicDataInBinary As Boolean
            Public Property OutputAccuracy As DocOutputAccuracy
        End Class
    End Namespace

    Namespace ExcelDocument
        Public Class CellProperties
        End Class
        Public Class ObjectProperties
        End Class
        Public Class SheetProperties
        End Class
        Public Class ExcelProperties
            Inherits Main
            Public Property Cells As CellProperties
            Public Property Objects As ObjectProperties
            Public Property Sheets As SheetProperties
        End Class
    End Namespace

    Namespace HTMLDocument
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
        Public Class HTMLProperties
            Inherits Main
            Private mNavigator As New HTMLPageNavigation
            Private mPages As New HTMLPages
            Private mStyleSheet As New HTMLStyleSheet
            Public Property GenerateIndexPage As Boolean
            Public Property ImageFolder As String = ""
            Public Property JavaScript As HTMLJavaScript
            Public Property Navigator As HTMLPageNavigation
                Get
                    Return mNavigator
                End Get
                Set(ByVal value As HTMLPageNavigation)
                    If value IsNot Nothing Then mNavigator = value
                End Set
            End Property
            Public Property Pages As HTMLPages
                Get
                    Return mPages
                End Get
                Set(ByVal value As HTMLPages)
                    If value IsNot Nothing Then mPages = value
                End Set
            End Property
            Public Property StyleSheet As HTMLStyleSheet
                Get
                    Return mStyleSheet
                End Get
                Set(ByVal value As HTMLStyleSheet)
                    If value IsNot Nothing Then mStyleSheet = value
                End Set
            End Property
        End Class
    End Namespace

    Namespace Images
        Public Class ImageProperties
            Inherits Main
            Public Property ImageAttributes As ImageProperties
        End Class
    End Namespace

    Namespace PDFDocument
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
        Public Class PDFProperties
            Inherits Main
            Public Property Compression As PDFCompression
            Public Property DocumentSecurity As PDFDocumentSecurity
            Public Property FontEmbedding As PDFFontEmbedding
            Public Property SlideShow As PDFSlideShow
            Public Property ViewerPreferences As PDFViewerPreferences
        End Class
    End Namespace

    Namespace XMLDocument
        Public Class XMLProperties
            Inherits Main
            Public Property XMLSettings As XMLProperties
        End Class
    End Namespace

    ''' <summary>
    ''' The export component: the program draws pages on it as on a printer's Graphics, and EndDoc
    ''' writes them in SelectedFormat to that format's Save.FileName.
    ''' </summary>
    Public Class Graphics
        Inherits Component

        Public Property SelectedFormat As DocumentFormats
        Public Property LicenseKey As String = ""
        Public Property SilentMode As Boolean
        Public Property ShowPropertiesDialog As Boolean
        Public Property ShowProgressDialog As Boolean
        Public Property OutputToStream As Boolean
        Public Property UserStream As System.IO.Stream
        Public ReadOnly Property DOCProperties As New WordDocument.DOCProperties
        Public ReadOnly Property ExcelProperties As New ExcelDocument.ExcelProperties
        Public ReadOnly Property HTMLProperties As New HTMLDocument.HTMLProperties
        Public ReadOnly Property ImageProperties As New Images.ImageProperties
        Public ReadOnly Property PDFProperties As New PDFDocument.PDFProperties
        Public ReadOnly Property XMLProperties As New XMLDocument.XMLProperties

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginDoc()
        End Sub

        Public Sub BeginPage()
        End Sub

        Public Sub EndPage()
        End Sub

        Public Sub EndDoc()
        End Sub

        Public Sub DrawString(ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
        End Sub

        Public Sub FillRectangle(ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        End Sub

        Public Sub DrawRectangle(ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        End Sub

        Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        End Sub

        Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        End Sub
    End Class

End Namespace
