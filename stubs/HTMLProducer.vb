' Stand-in for the HTMLProducer library, which can't be had here. Only the members the order
' program uses.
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

    Public Class HTMLMake
        Public Property FontSize As Integer
        Public Property FontName As String = ""
        Public ReadOnly Property HTML As String
            Get
                Return ""
            End Get
        End Property

        Public Sub StartTable(Optional ByVal border As HTMLTableBorderStyle = HTMLTableBorderStyle.None)
        End Sub
        Public Sub EndTable()
        End Sub
        Public Sub ColumnHeaderWidths(ByVal widths As Integer())
        End Sub
        Public Sub ColumnHeaderAlignments(ByVal alignments As HTMLColumnAlignment())
        End Sub
        Public Sub TableHeaderCaptions(ByVal captions As String())
        End Sub
        Public Sub TableAddInlineRow(ByVal cells As String())
        End Sub
        Public Function HTMLImageLink(ByVal path As String) As String
            Return ""
        End Function
        Public Function HTMLSpecialFontString(ByVal text As String, ByVal fontName As String, ByVal size As Integer, ByVal style As HTMLFontStyle) As String
            Return text
        End Function
        Public Sub WriteSpace()
        End Sub
        Public Sub WriteLine(ByVal text As String)
        End Sub
    End Class

End Namespace
