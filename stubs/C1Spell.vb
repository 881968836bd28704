' Stand-in for the C1 spelling component, which can't be had here. Only the members the order
' program uses; the words are checked with WeCantSpell.Hunspell and Debian's en_AU dictionary.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports WeCantSpell.Hunspell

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

        Private Const DefaultDict As String = "/usr/share/hunspell/en_AU"
        Private Shared dictionaries As New Dictionary(Of String, WordList)
        Private boxColours As New Dictionary(Of Control, Color)

        Public Property CustomDictFiles As String()
        Public Property DialogChangedWord As String = ""
        Public ReadOnly Property DialogProp As New SpellDialogProperties
        ''' <summary>
        ''' HelpBtnVisible and OptionBtnVisible are stored but never read here, and the dialog below
        ''' has no Help or Options button at all, whereas C1Spell shows or hides those buttons by
        ''' these flags.
        ''' </summary>
        Public Property HelpBtnVisible As Boolean
        Public Property IgnoreWithNumbers As Boolean
        Public Property IntegerTag As Integer
        Public Property MainDictFile As String = ""
        Public Property OptionBtnVisible As Boolean
        Public Property Tag As Object
        Public Property UnderlineColor As Color = Color.Red

        ' MainDictFile names the .dic (its .aff beside it); "" is the en_AU dictionary.
        Private Function Words() As WordList
            Dim name = If(MainDictFile = "", DefaultDict, IO.Path.ChangeExtension(MainDictFile, Nothing))
            If Not dictionaries.ContainsKey(name) Then dictionaries(name) = WordList.CreateFromFiles(name & ".dic", name & ".aff")
            Return dictionaries(name)
        End Function

        ' The words of the text the dictionary and the custom word files don't know.
        Private Function BadWords(ByVal text As String) As List(Of Match)
            Dim custom As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each f In If(CustomDictFiles, New String() {})
                If IO.File.Exists(f) Then custom.UnionWith(IO.File.ReadAllLines(f).Select(Function(w) w.Trim()))
            Next
            Return Regex.Matches(If(text, ""), "[\p{L}\p{N}]+('[\p{L}]+)*").Cast(Of Match)() _
                .Where(Function(m) Not (IgnoreWithNumbers And Regex.IsMatch(m.Value, "\d")) And Not custom.Contains(m.Value) And Not Words().Check(m.Value)).ToList()
        End Function

        ''' <summary>From now on the box shows its text in UnderlineColor while it holds a misspelt word.</summary>
        Public Sub CheckTyping(ByVal box As Control)
            If Not boxColours.ContainsKey(box) Then
                boxColours(box) = box.ForeColor
                AddHandler box.TextChanged, AddressOf MarkBox
                AddHandler box.Leave, AddressOf MarkBox
            End If
            MarkBox(box, EventArgs.Empty)
        End Sub

        Private Sub MarkBox(ByVal sender As Object, ByVal e As EventArgs)
            Dim box = CType(sender, Control)
            ' Here the whole box's text is recoloured in UnderlineColor, while C1Spell's checking
            ' as you type underlines each misspelt word in that colour.
            box.ForeColor = If(BadWords(box.Text).Count > 0, UnderlineColor, boxColours(box))
        End Sub

        ''' <summary>Asks about each misspelt word (change to a suggestion, or ignore); returns the text as corrected.</summary>
        Public Function CheckString(ByVal text As String, ByVal dialog As BadWordDialogEnum) As String
            ' The dialog argument is ignored: both choices get the same small dialog, unlike
            ' C1Spell, which shows a different dialog for each.
            Dim result As New Text.StringBuilder
            Dim done = 0
            For Each m In BadWords(text)
                result.Append(text, done, m.Index - done)
                done = m.Index
                Dim answer = AskWord(m.Value)
                If answer Is Nothing Then Exit For
                result.Append(answer)
                done = m.Index + m.Length
            Next
            Return result.Append(text.Substring(done)).ToString()
        End Function

        ' The dialog for one word: Change gives the word in the box, Ignore the word itself,
        ' closing the window Nothing (stop checking).
        Private Function AskWord(ByVal word As String) As String
            Using f As New Form With {.Text = If(DialogProp.Title = "", "Spelling", DialogProp.Title), .FormBorderStyle = FormBorderStyle.FixedSingle,
                                      .ClientSize = New Size(300, 190), .MinimizeBox = False, .MaximizeBox = False, .StartPosition = FormStartPosition.CenterScreen}
                If DialogProp.Font IsNot Nothing Then f.Font = DialogProp.Font
                Dim suggestions As New ListBox With {.Location = New Point(8, 56), .Size = New Size(190, 124)}
                suggestions.Items.AddRange(Words().Suggest(word).Take(10).ToArray())
                Dim changeTo As New TextBox With {.Name = "changeTo", .Location = New Point(8, 28), .Width = 190,
                                                  .Text = If(suggestions.Items.Count > 0, CStr(suggestions.Items(0)), word)}
                AddHandler suggestions.SelectedIndexChanged, Sub() changeTo.Text = CStr(suggestions.SelectedItem)
                Dim change As New Button With {.Text = "&Change", .Location = New Point(210, 28), .DialogResult = DialogResult.OK}
                Dim ignore As New Button With {.Text = "&Ignore", .Location = New Point(210, 60), .DialogResult = DialogResult.Ignore}
                f.Controls.AddRange(New Control() {New Label With {.Text = "Not in dictionary: " & word, .Location = New Point(8, 6), .AutoSize = True},
                                                   changeTo, suggestions, change, ignore})
                f.AcceptButton = change
                Select Case f.ShowDialog()
                    Case DialogResult.OK : DialogChangedWord = changeTo.Text : Return changeTo.Text
                    Case DialogResult.Ignore : Return word
                    Case Else : Return Nothing
                End Select
            End Using
        End Function
    End Class

End Namespace
