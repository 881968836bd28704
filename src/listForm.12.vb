' Handles deleting an order from the order list, dialling a phone number, and two check boxes.
' Deleting may ask for a PIN, needs exactly one selected row, loads the order with loadOrder and
' asks for confirmation. It can then reverse the order's stock effect, marks the order deleted and
' writes it back with saveOrder. IvAray0 is then updated in place so the list shows the change.
Imports System.Drawing.Printing
Imports System.IO.Ports


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub delInvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles delInvBut.Click

        Listall.Select()

        ' A password value of 0 after the PIN dialog cancels the delete.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.BringToFront()

            If password = 0 Then
                Exit Sub
            End If
        End If

        Pre = CompSetup0.ordprefix0

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If

        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If

        If Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Order was Highlighted please reselect!", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If

        listallindex = Listall.SelectedIndices(0)
        ' IvAray0 is one-based, so selecting row index 0 reads IvAray0(1).
        listallnum = listallindex + 1

        Dim ivnrec As Integer = CInt(Val(IvAray0(listallnum).recordnum0))
        Dim ivnpre As String = IvAray0(listallnum).IPre0

        Call loadOrder(ivnpre, ivnrec)

        Dim SP1 As System.Media.SoundPlayer

        ' No is the default button; answering No calls loadone on the prefix's OrdTop.iv4 file and
        ' plays a sound or beeps before leaving.
        If MsgBox("Do you wish to DELETE this Order" & Chr(13) & ivnpre & ivnrec.ToString & "  " & Trim(IvTopRec0.name0) & Chr(13) & Trim(IvTopRec0.add0) & Chr(13) & Trim(IvTopRec0.city0) & Chr(13) & Format(Val(IvTopRec0.invTotal0), "c"), MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "DELETE ORDER") = MsgBoxResult.No Then
            Dim sf1 As String = Pre & "OrdTop.iv4"
            Call loadone(sf1, InvEndi, 1, 0, IvTopLn)

            If CompSetup0.Osoundoff0 <> "1" Then
                On Error Resume Next
                SP1 = New System.Media.SoundPlayer("poscans.wav")
                SP1.Play()
            Else
                Beep()
            End If
            Exit Sub
        End If

        J = MsgBox("Do you wish to remove Stock changes form this form", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Order")

        ' Stock and sales are reversed only after a Yes answer; all 80 lines are cleared either
        ' way and copied to IvListOrig0.
        For I = 1 To 80

            If J = MsgBoxResult.Yes Then
                Call AdjustStockAndSales(ivlist0(I), IvTopRec0.Stat0, 0, 0, 0)
            End If


            Call cleanInvline(ivlist0(I))
            IvListOrig0(I) = ivlist0(I)
        Next


        ' The record stays on file: it is blanked, marked deleted with status P and saved at the
        ' same prefix and record number.
        Call cleanInvTop(IvTopRec0)
        IvTopRec0.name0 = "* DELETED *" & Space(29)
        IvTopRec0.Actnum0 = "00001"
        IvTopRec0.Stat0 = "P"
        IvTopRec0.IPre0 = ivnpre
        Call saveOrder(ivnpre, ivnrec)
        ' ArayRecNum0 is kept aside because the whole entry is overwritten.
        Rub = IvAray0(listallnum).ArayRecNum0
        IvAray0(listallnum) = IvTopRec0
        IvAray0(listallnum).ArayRecNum0 = Rub

        Listall.Refresh()

    End Sub

    ''' <summary>
    ''' Dials the text of whichever box was double-clicked.
    ''' </summary>
    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick

        Call DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub

    Private Sub IvCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IvCk.Click
        ' Forces IvCk on even when the click would untick it, and clears the other boxes.
        IvCk.Checked = True
        LaybuyCk.Checked = False
        FormAllCk.Checked = False

    End Sub

    Private Sub LaybuyCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaybuyCk.Click

        IvCk.Checked = False
        LaybuyCk.Checked = True
        FormAllCk.Checked = False

    End Sub

End Class
