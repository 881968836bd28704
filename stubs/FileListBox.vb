' Stand-in for the VB6 compatibility library's FileListBox, which is not on this machine: a
' ListBox of the files in Path that match Pattern.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Public Property Hidden As Boolean
        Public Property Pattern As String = "*.*"
        Public Property Path As String = ""
    End Class

End Namespace
