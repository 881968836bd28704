' Stand-in for the C1 spelling component, which can't be had here. Only the members the order
' program uses.
Imports System.ComponentModel

Namespace C1.Win.C1Spell

    Public Enum BadWordDialogEnum
        StandardDialog = 0
        EnhancedDialog = 1
    End Enum

    Public Class SpellDialogProperties
        Public Property Font As Font
        Public Property Location As Point
        Public Property Title As String = ""
    End Class

    Public Class C1Spell
        Inherits Component

        Public Property CustomDictFiles As String()
        Public Property DialogChangedWord As String = ""
        Public ReadOnly Property DialogProp As New SpellDialogProperties
        Public Property HelpBtnVisible As Boolean
        Public Property IgnoreWithNumbers As Boolean
        Public Property IntegerTag As Integer
        Public Property MainDictFile As String = ""
        Public Property OptionBtnVisible As Boolean
        Public Property Tag As Object
        Public Property UnderlineColor As Color = Color.Red

        Public Sub CheckTyping(ByVal box As Control)
        End Sub

        Public Function CheckString(ByVal text As String, ByVal dialog As BadWordDialogEnum) As String
            Return text
        End Function
    End Class

End Namespace
