Public Class PasswordForm

    Private Sub PasswordForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible = False Then Exit Sub
        PinBox.Text = ""
        PinBox.Focus()
    End Sub

    Private Sub PasswordForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' password names the pinSetup field to check, counted from pinMaster0 = 1 (7 is pinOrder0,
        ' 12 is pinChange0). Cancel or a wrong PIN sets it to 0, which the caller takes as refused.
        With pinSetup0
            If DialogResult <> Windows.Forms.DialogResult.OK Or Trim(PinBox.Text) <> Trim(Choose(password, .pinMaster0, .pinBackup0, .pinUNins0, .pinPhone0, .pinDiary0, .pinPrice0, .pinOrder0, .pinCredit0, .pinPoint0, .pinLedger0, .pinInvoice0, .pinChange0, .pinRemote0)) Then
                password = 0
            End If
        End With
        PinBox.Text = ""
    End Sub
End Class
