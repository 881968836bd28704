' Handles keys, focus, hover and button events on the customer entry window. The Print, Documents
' and Email buttons first run okbut_Click so the edited record is applied, then hand off to
' custForm or docmanform after setting shared values such as doctype, DocManType and custrec0.
' Leaving the city, second address or second postcode boxes tidies their case and fills blanks,
' either from the first address or from a postcode found in custaray0. Entering most text boxes
' attaches live spell checking from C1Spell1, and help text for a control comes from its Tag.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter and Down jump to okbut instead of adding a line or moving the caret, and
    ''' SuppressKeyPress keeps the key from reaching the box. Up moves back to the previous tab
    ''' stop, wrapping round at the start.
    ''' </summary>
    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles memoBox.KeyDown
        If e.KeyData = Keys.Enter Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' okbut_Click runs before doctype is set to 1 and printtype is called, so the print starts
        ' from the record as applied.
        okbut_Click(sender, e)
        doctype = 1
        custForm.printtype()
        ' printtype raises the supplier list; this window stays open above it, as after Documents.
        BringToFront()
    End Sub

    Private Sub Docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Docbut.Click
        ' The tick is set before okbut_Click, so anything that call reads from docCk already sees
        ' it checked.
        docCk.Checked = True
        okbut_Click(sender, e)
        docmanform.listNameLabel.Text = "For " & custrec0.name0
        okbut.Focus()
        DocManType = 0
        docmanform.ShowDialog()
        BringToFront()
        ' After the document dialog closes, the tick follows custrec0.doc0 again: only "1" leaves
        ' it checked, and any other value, including empty, clears it.
        If custrec0.doc0 = "1" Then
            docCk.Checked = True
        Else : docCk.Checked = False
        End If
    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        ' The order is fixed: apply the edits, then exitsub, then the email call on custForm.
        okbut_Click(sender, e)
        exitsub()
        custForm.EmailCust()
    End Sub

    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, okbut.Enter, Docbut.Enter, Printbut.Enter, Pcodebox1.Enter, LastINVbox.Enter, Termsbox.Enter, taxbox.Enter, Faxbox.Enter, phbox.Enter, LinkBox.Enter, mailOpt2.Enter, PcodeBox2.Enter, mailOpt1.Enter, swapBut.Enter, mobBox.Enter, EmailBox.Enter, MDBox.Enter, CodeBox.Enter, SpareBox.Enter, PointBALBox.Enter, Emailbut.Enter, nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, docCk.Enter
        ' Focus shows the control's Tag as help. CStr of a Nothing Tag gives an empty string, so
        ' an untagged control clears helpbox.
        helpbox.Text = CStr(sender.tag)
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, exitbut.MouseEnter, okbut.MouseEnter, Docbut.MouseEnter, Printbut.MouseEnter, Contactbox.MouseEnter, Pcodebox1.MouseEnter, citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter, Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter, cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter, swapBut.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, MDBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, PointBALBox.MouseEnter, Emailbut.MouseEnter, memoBox.MouseEnter, nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, docCk.MouseEnter, payActCk.MouseEnter
        ' Hovering does the same as focusing. This list also covers text boxes that the focus
        ' handler leaves out.
        helpbox.Text = CStr(sender.tag)
    End Sub

    Private Sub citybox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        sender.Text = BCaseF(sender.Text)

        ' A typed postcode is never overwritten. The scan runs from 1 to custEndi and stops at the
        ' first record whose main city, or else its delivery city, matches after trimming and
        ' upper-casing. For example, " paris" matches "Paris" and copies that record's post0. If
        ' custEndi is 0, nothing is filled.
        If Trim(Pcodebox1.Text) = "" Then
            Dim cust1 As Integer
            For cust1 = 1 To custEndi
                If UCase(Trim(custaray0(cust1).city0)) = UCase(Trim(citybox1.Text)) Then
                    Pcodebox1.Text = custaray0(cust1).post0
                    Exit Sub
                End If
                If UCase(Trim(custaray0(cust1).Dcity0)) = UCase(Trim(citybox1.Text)) Then
                    Pcodebox1.Text = custaray0(cust1).Dpost0
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub AddressBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Leave
        ' A blank delivery address copies the first address before the case change is applied.
        If Trim(AddressBox2.Text) = "" Then AddressBox2.Text = Addressbox1.Text
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub cityBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Leave
        If Trim(cityBox2.Text) = "" Then cityBox2.Text = citybox1.Text
        sender.Text = BCaseF(sender.Text)
        ' If the two cities match, the first postcode is always copied, even over one that was
        ' typed. Otherwise the lookup runs only when PcodeBox2 is empty, using the same
        ' first-match order as citybox1_Leave.
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then
            PcodeBox2.Text = Pcodebox1.Text
        Else
            If Trim(PcodeBox2.Text) = "" Then
                Dim cust1 As Integer
                For cust1 = 1 To custEndi
                    If UCase(Trim(custaray0(cust1).city0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(cust1).post0
                        Exit For
                    End If
                    If UCase(Trim(custaray0(cust1).Dcity0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(cust1).Dpost0
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub LastINVbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastINVbox.Leave
        ' The last invoice entry is kept in upper case.
        LastINVbox.Text = UCase(LastINVbox.Text)
    End Sub

    Private Sub notesbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.Enter
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' CheckString returns the corrected text, which replaces the whole notes contents.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
    End Sub

    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub
    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub
    Private Sub Contactbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactbox.Enter
        C1Spell1.CheckTyping(Contactbox)
    End Sub
    Private Sub Addressbox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
    End Sub
    Private Sub citybox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
    End Sub
    Private Sub AddressBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Enter
        C1Spell1.CheckTyping(AddressBox2)
    End Sub
    Private Sub cityBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Enter
        C1Spell1.CheckTyping(cityBox2)
    End Sub
    Private Sub memoBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
    End Sub

    Private Sub phbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        ' Dials the number in whichever of the phone or mobile boxes was double-clicked, using the
        ' trimmed port and baud rate from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

End Class
