Public Class catsuppform

    Private Sub catsuppform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible = False Then Exit Sub
        ' catnum stays 0 unless a category is picked, so the caller keeps its old one.
        catnum = 0
        ' A copy is sorted, as cat0 itself is indexed by category number. catsort0 set sorts by
        ' name, otherwise by number.
        Dim C() As catarray = cat0.Clone()
        ArraySort(C, Val(pinSetup0.catsort0), 1, 150)
        catlist.Items.Clear()
        For I = 1 To 150
            catlist.Items.Add(Strings.Right("000" & Trim(C(I).catrec0), 3) & " - " & Trim(C(I).catnam0) & "  " & Trim(C(I).catper0) & "%")
        Next
        catlist.SelectedIndex = 0
        catlist.Focus()
    End Sub

    Private Sub catlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles catlist.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub catsuppform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' OK, Enter or a double-click sets catnum from the picked line; Cancel or Escape leaves 0.
        If DialogResult = Windows.Forms.DialogResult.OK And catlist.SelectedIndex >= 0 Then
            catnum = Val(Mid(catlist.Text, 1, 3))
        End If
    End Sub
End Class
