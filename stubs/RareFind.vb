' Stand-in for the RareFind DigitalDocumentCreation export component, which can't be had here.
' Written from the calls the order program makes: only the members it uses.
' EndDoc writes the kept pages: PDF with PDFsharp, XLS with NPOI, DOC as RTF, HTML, JPEG with GDI+.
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

        ' One drawing call kept for the page it was made on: text, a filled or outlined box, a
        ' line or a picture, in the printer's units (1/100 inch).
        Private Class Item
            Public Kind As Integer            '0 text, 1 fill, 2 box, 3 line, 4 picture
            Public Text As String
            Public Font As Font
            Public Brush As Brush
            Public Pen As Pen
            Public Picture As Bitmap
            Public X, Y, W, H As Single
        End Class

        Private pages As New List(Of List(Of Item))
        Private page As List(Of Item)

        Public Sub BeginDoc()
            pages.Clear()
        End Sub

        Public Sub BeginPage()
            page = New List(Of Item)
        End Sub

        Public Sub EndPage()
            If page IsNot Nothing Then pages.Add(page)
            page = Nothing
        End Sub

        Public Sub EndDoc()
            Select Case SelectedFormat
                Case DocumentFormats.PDF : SavePdf(PDFProperties.Save.FileName)
                Case DocumentFormats.XLS : SaveXls(ExcelProperties.Save.FileName)
                Case DocumentFormats.DOC : SaveRtf(DOCProperties.Save.FileName)
                Case DocumentFormats.HTML : SaveHtml(HTMLProperties.Save.FileName)
                Case DocumentFormats.JPEG : SaveJpeg(ImageProperties.Save.FileName)
            End Select
        End Sub

        Private Sub Keep(ByVal it As Item)
            If page Is Nothing Then BeginPage()
            page.Add(it)
        End Sub

        Public Sub DrawString(ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
            Keep(New Item With {.Kind = 0, .Text = s, .Font = CType(font.Clone(), Font), .Brush = CType(brush.Clone(), Brush), .X = x, .Y = y})
        End Sub

        Public Sub FillRectangle(ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Keep(New Item With {.Kind = 1, .Brush = CType(brush.Clone(), Brush), .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Public Sub DrawRectangle(ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Keep(New Item With {.Kind = 2, .Pen = CType(pen.Clone(), Pen), .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            Keep(New Item With {.Kind = 3, .Pen = CType(pen.Clone(), Pen), .X = x1, .Y = y1, .W = x2, .H = y2})
        End Sub

        Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Keep(New Item With {.Kind = 4, .Picture = New Bitmap(image), .X = x, .Y = y, .W = width, .H = height})
        End Sub

        ' The text of a page as printed lines (same y), each line's strings in x order. Blank
        ' strings (spaces, or the nulls of a never-filled record field) print nothing.
        Private Function Lines(ByVal pg As List(Of Item)) As List(Of String())
            Return pg.Where(Function(i) i.Kind = 0).Select(Function(i) New With {i.X, i.Y, .Text = i.Text.Replace(ChrW(0), "").Trim()}) _
                .Where(Function(i) i.Text <> "").GroupBy(Function(i) CInt(Math.Round(i.Y))).OrderBy(Function(g) g.Key) _
                .Select(Function(g) g.OrderBy(Function(i) i.X).Select(Function(i) i.Text).ToArray()).ToList()
        End Function

        Private Shared Function ColorOf(ByVal b As Brush) As Color
            If TypeOf b Is SolidBrush Then Return CType(b, SolidBrush).Color
            Dim h = CType(b, Drawing2D.HatchBrush)
            Return Color.FromArgb((CInt(h.ForegroundColor.R) + h.BackgroundColor.R) \ 2, (CInt(h.ForegroundColor.G) + h.BackgroundColor.G) \ 2, (CInt(h.ForegroundColor.B) + h.BackgroundColor.B) \ 2)
        End Function

        ' A page's file name: the name itself for the first page, a number before the extension
        ' for the others (page.JPG, page2.JPG, ...).
        Private Shared Function PageFile(ByVal fileName As String, ByVal n As Integer) As String
            If n = 1 Then Return fileName
            Dim dot = InStrRev(fileName, ".")
            If dot = 0 Then Return fileName & n
            Return Left(fileName, dot - 1) & n & Mid(fileName, dot)
        End Function

        Private Sub SavePdf(ByVal fileName As String)
            DejaVuFonts.Use()
            Dim doc As New PdfSharp.Pdf.PdfDocument
            For Each pg In pages
                Dim p = doc.AddPage()
                p.Size = PdfSharp.PageSize.A4
                Using gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(p)
                    gfx.ScaleTransform(0.72)
                    For Each i In pg
                        Select Case i.Kind
                            Case 0
                                Dim f As New PdfSharp.Drawing.XFont(i.Font.Name, i.Font.SizeInPoints / 0.72, CType(CInt(i.Font.Style), PdfSharp.Drawing.XFontStyleEx))
                                gfx.DrawString(i.Text, f, New PdfSharp.Drawing.XSolidBrush(XColorOf(ColorOf(i.Brush))), i.X, i.Y, PdfSharp.Drawing.XStringFormats.TopLeft)
                            Case 1
                                gfx.DrawRectangle(New PdfSharp.Drawing.XSolidBrush(XColorOf(ColorOf(i.Brush))), i.X, i.Y, i.W, i.H)
                            Case 2
                                gfx.DrawRectangle(New PdfSharp.Drawing.XPen(XColorOf(i.Pen.Color), i.Pen.Width), i.X, i.Y, i.W, i.H)
                            Case 3
                                gfx.DrawLine(New PdfSharp.Drawing.XPen(XColorOf(i.Pen.Color), i.Pen.Width), i.X, i.Y, i.W, i.H)
                            Case 4
                                Dim ms As New IO.MemoryStream
                                i.Picture.Save(ms, Imaging.ImageFormat.Png)
                                ms.Position = 0
                                gfx.DrawImage(PdfSharp.Drawing.XImage.FromStream(ms), i.X, i.Y, i.W, i.H)
                        End Select
                    Next
                End Using
            Next
            doc.Save(fileName)
        End Sub

        Private Shared Function XColorOf(ByVal c As Color) As PdfSharp.Drawing.XColor
            Return PdfSharp.Drawing.XColor.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Private Sub SaveXls(ByVal fileName As String)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
            Dim sheet = book.CreateSheet("Sheet1")
            Dim r = 0
            For Each pg In pages
                For Each ln In Lines(pg)
                    Dim row = sheet.CreateRow(r)
                    For c = 0 To ln.Length - 1
                        row.CreateCell(c).SetCellValue(ln(c))
                    Next
                    r += 1
                Next
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create)
                book.Write(fs)
            End Using
        End Sub

        Private Sub SaveRtf(ByVal fileName As String)
            Dim sb As New Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20" & vbCrLf)
            For n = 0 To pages.Count - 1
                If n > 0 Then sb.Append("\page" & vbCrLf)
                For Each ln In Lines(pages(n))
                    sb.Append(String.Join("\tab ", ln.Select(AddressOf RtfText)) & "\par" & vbCrLf)
                Next
            Next
            sb.Append("}")
            IO.File.WriteAllText(fileName, sb.ToString(), Text.Encoding.ASCII)
        End Sub

        Private Shared Function RtfText(ByVal s As String) As String
            Dim sb As New Text.StringBuilder
            For Each ch In s
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sb.Append("\" & ch)
                ElseIf AscW(ch) > 127 Then
                    sb.Append("\u" & AscW(ch) - If(AscW(ch) > 32767, 65536, 0) & "?")
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function

        Private Sub SaveHtml(ByVal fileName As String)
            Dim oneFile = HTMLProperties.Pages.AllPagesInSingleFile
            Dim sb As New Text.StringBuilder
            For n = 1 To pages.Count
                If sb.Length = 0 Then sb.Append("<html><head><meta charset=""utf-8""><title>Page " & n & "</title></head><body>" & vbCrLf)
                If n > 1 And oneFile And HTMLProperties.Pages.PageEndLines Then sb.Append("<hr>" & vbCrLf)
                sb.Append("<table>" & vbCrLf)
                For Each ln In Lines(pages(n - 1))
                    sb.Append("<tr>" & String.Concat(ln.Select(Function(t) "<td>" & Net.WebUtility.HtmlEncode(t) & "</td>")) & "</tr>" & vbCrLf)
                Next
                sb.Append("</table>" & vbCrLf)
                If Not oneFile Or n = pages.Count Then
                    sb.Append("</body></html>" & vbCrLf)
                    IO.File.WriteAllText(PageFile(fileName, If(oneFile, 1, n)), sb.ToString())
                    sb.Clear()
                End If
            Next
        End Sub

        Private Sub SaveJpeg(ByVal fileName As String)
            For n = 1 To pages.Count
                Using bmp As New Bitmap(827, 1169)
                    bmp.SetResolution(100, 100)
                    Using g = System.Drawing.Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        For Each i In pages(n - 1)
                            Select Case i.Kind
                                Case 0 : g.DrawString(i.Text, i.Font, i.Brush, i.X, i.Y)
                                Case 1 : g.FillRectangle(i.Brush, i.X, i.Y, i.W, i.H)
                                Case 2 : g.DrawRectangle(i.Pen, i.X, i.Y, i.W, i.H)
                                Case 3 : g.DrawLine(i.Pen, i.X, i.Y, i.W, i.H)
                                Case 4 : g.DrawImage(i.Picture, i.X, i.Y, i.W, i.H)
                            End Select
                        Next
                    End Using
                    bmp.Save(PageFile(fileName, n), Imaging.ImageFormat.Jpeg)
                End Using
            Next
        End Sub
    End Class

    ''' <summary>PDFsharp finds no system fonts here: every family is drawn with a DejaVu face.</summary>
    Friend Class DejaVuFonts
        Implements PdfSharp.Fonts.IFontResolver

        Private Const Folder As String = "/usr/share/fonts/truetype/dejavu/"

        Public Shared Sub Use()
            If Not TypeOf PdfSharp.Fonts.GlobalFontSettings.FontResolver Is DejaVuFonts Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuFonts
        End Sub

        Public Function ResolveTypeface(ByVal familyName As String, ByVal bold As Boolean, ByVal italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim f = LCase(familyName)
            Dim face = "DejaVuSansCondensed"
            Dim slant = "Oblique"
            If f.Contains("mono") Or f.Contains("courier") Then
                face = "DejaVuSansMono"
            ElseIf f.Contains("times") Or (f.Contains("serif") And Not f.Contains("sans")) Then
                face = "DejaVuSerif" : slant = "Italic"
            End If
            If bold Or italic Then face &= "-" & If(bold, "Bold", "") & If(italic, slant, "")
            Return New PdfSharp.Fonts.FontResolverInfo(face)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return IO.File.ReadAllBytes(Folder & faceName & ".ttf")
        End Function
    End Class

End Namespace
