' Stand-in for the VB6 compatibility library's FileListBox, which is not on this machine: a
' ListBox of the files in Path (the working folder when empty) that match Pattern.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private mPattern As String = "*.*"
        Private mPath As String = ""

        Public Property Hidden As Boolean

        ''' <summary>One or more patterns split by ";", matched without regard to case as on Windows.</summary>
        Public Property Pattern As String
            Get
                Return mPattern
            End Get
            Set(ByVal value As String)
                mPattern = value
                Refresh()
            End Set
        End Property

        Public Property Path As String
            Get
                Return If(mPath = "", CurDir(), mPath)
            End Get
            Set(ByVal value As String)
                mPath = value
                Refresh()
            End Set
        End Property

        ''' <summary>Reads the folder again, as the VB6 control does.</summary>
        Public Overrides Sub Refresh()
            Items.Clear()
            Dim patterns = mPattern.Split(";"c).Select(Function(p) LCase(Trim(p)))
            For Each f In System.IO.Directory.GetFiles(Path).Select(Function(n) System.IO.Path.GetFileName(n)).OrderBy(Function(n) n, StringComparer.OrdinalIgnoreCase)
                If patterns.Any(Function(p) LCase(f) Like p) Then Items.Add(f)
            Next
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
