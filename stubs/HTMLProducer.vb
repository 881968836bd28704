' Stand-in for the HTMLProducer library, which can't be had here. Only the members the order
' program uses: it builds the HTML text of the order emails piece by piece.
Namespace HTMLProducer

    Public Enum HTMLTableBorderStyle
        None = 0
        Solid = 1
    End Enum

    Public Enum HTMLColumnAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum HTMLFontStyle
        Normal = 0
        Strong = 1
    End Enum

    ''' <summary>Text and cells are taken as HTML as they are: the callers put tags in them.</summary>
    Public Class HTMLMake
        Private sb As New Text.StringBuilder
        Private widths As Integer() = {}
        Private alignments As HTMLColumnAlignment() = {}

        ''' <summary>HTML font size (1-7) of the text written after it; 0 leaves the size alone.</summary>
        Public Property FontSize As Integer
        Public Property FontName As String = ""

        ''' <summary>The HTML built so far.</summary>
        Public ReadOnly Property HTML As String
            Get
                Return sb.ToString()
            End Get
        End Property

        Public Sub StartTable(Optional ByVal border As HTMLTableBorderStyle = HTMLTableBorderStyle.None)
            widths = New Integer() {}
            alignments = New HTMLColumnAlignment() {}
            sb.Append(If(border = HTMLTableBorderStyle.Solid, "<table width=""100%"" border=""1"" cellspacing=""0"" style=""border-collapse:collapse"">", "<table width=""100%"" border=""0"">") & vbCrLf)
        End Sub

        Public Sub EndTable()
            sb.Append("</table>" & vbCrLf)
        End Sub

        ''' <summary>Column widths in percent; 0 leaves a column's width free.</summary>
        Public Sub ColumnHeaderWidths(ByVal widths As Integer())
            Me.widths = widths
        End Sub

        Public Sub ColumnHeaderAlignments(ByVal alignments As HTMLColumnAlignment())
            Me.alignments = alignments
        End Sub

        Public Sub TableHeaderCaptions(ByVal captions As String())
            AddRow("th", captions)
        End Sub

        Public Sub TableAddInlineRow(ByVal cells As String())
            AddRow("td", cells)
        End Sub

        Private Sub AddRow(ByVal tag As String, ByVal cells As String())
            sb.Append("<tr>")
            For c = 0 To cells.Length - 1
                sb.Append("<" & tag)
                If c < widths.Length AndAlso widths(c) > 0 Then sb.Append(" width=""" & widths(c) & "%""")
                If c < alignments.Length Then sb.Append(" align=""" & LCase(alignments(c).ToString()) & """")
                sb.Append(">" & Styled(cells(c)) & "</" & tag & ">")
            Next
            sb.Append("</tr>" & vbCrLf)
        End Sub

        ' Text in the current FontName and FontSize.
        Private Function Styled(ByVal text As String) As String
            If FontName = "" And FontSize = 0 Then Return text
            Return HTMLSpecialFontString(text, FontName, FontSize, HTMLFontStyle.Normal)
        End Function

        Public Function HTMLImageLink(ByVal path As String) As String
            Return "<img src=""" & path & """>"
        End Function

        Public Function HTMLSpecialFontString(ByVal text As String, ByVal fontName As String, ByVal size As Integer, ByVal style As HTMLFontStyle) As String
            If style = HTMLFontStyle.Strong Then text = "<strong>" & text & "</strong>"
            Return "<font" & If(fontName = "", "", " face=""" & fontName & """") & If(size = 0, "", " size=""" & size & """") & ">" & text & "</font>"
        End Function

        Public Sub WriteSpace()
            sb.Append(Styled("&nbsp;") & "<br>" & vbCrLf)
        End Sub

        Public Sub WriteLine(ByVal text As String)
            sb.Append(Styled(text) & "<br>" & vbCrLf)
        End Sub
    End Class

End Namespace
