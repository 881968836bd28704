''' <summary>
''' Ends the dialog with an OK result and opens the help page from either the help button or the F1
''' key.
''' </summary>
Public Class PricesDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("orfill.htm")
    End Sub

    Private Sub PricesDialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then
            ' F1 reuses the button handler, which ignores its sender, so 0 is passed.
            helpBut_Click(0, e)
            ' Suppressing the key stops F1 from also reaching the focused control.
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
