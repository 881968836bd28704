' A supplier account edit form. When it is shown, it fills its boxes from the shared record
' custrec0 and from the notes0 and memo0 buffers, using CUSTNEW to choose between new and change
' mode. OK writes the boxes back into custrec0, stores it in custaray0 and custtemparay0, and
' saves the data, memo and notes files at record custrecnum. Exit asks for confirmation, resets
' locktag0 and saves only the data file. Both paths end in exitsub, which hands control back to
' custForm and hides this form, so custrecnum, custlistnum, CUSTNEW and custrec0 must be set
' before it is shown.
Partial Public Class custInputForm
Inherits System.Windows.Forms.Form

Private Sub custinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
If Not Me.Visible Then
' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
If Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel

Else
' Pending window messages are processed before the size and note panel are reset to their fixed
' layout, which matches the collapsed values in ResizeNoteBut_Click.
Application.DoEvents()
Me.Width = 779
Me.Height = 617
Notepanel.Left = 494
Notepanel.Width = 261
Notepanel.Height = 238

rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)
' Blank captions are given the defaults "Code" and "Spare" and written back, so the two labels
' never show empty.
If (Trim(AllSetup0.OrdCodeName0) = "") Then
AllSetup0.OrdCodeName0 = "Code"
rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
End If

If (Trim(AllSetup0.OrdSpareName0) = "") Then
AllSetup0.OrdSpareName0 = "Spare"
rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
End If
Codelabel.Text = Trim(ordModule.AllSetup0.OrdCodeName0) & " "
SpareLabel.Text = Trim(ordModule.AllSetup0.OrdSpareName0) & " "
' For a new account, the notes and memo buffers are blank-filled to 2000 and 256 characters, the
' same lengths okbut_Click saves them with.
If CUSTNEW = 1 Then
topLabel.Text = "Start New Supplier Account"
notes0.TextNotes0 = Space(2000)
memo0.TextMemo0 = Space(256)
namebox.Text = ""
Else
topLabel.Text = "Change Supplier Account " & custrecnum
namebox.Text = Trim(custrec0.name0)
End If
' Any nonzero add2Tag0 selects the second mailing option; okbut_Click writes it back as "1" or
' "0".
If Val(custrec0.add2Tag0) <> 0 Then
mailOpt2.Checked = True
Else
mailOpt1.Checked = True
End If
If Val(custrec0.doc0) = 0 Then
docCk.Checked = False
Docbut.BackColor = Color.Transparent
Else
docCk.Checked = True
Docbut.BackColor = Color.DeepSkyBlue
End If
Firstbox.Text = Trim(custrec0.first0)
LinkBox.Text = Trim(custrec0.LINK0)
' Pay-to-account is ticked only when the link number is at least 1 and ActToPay0 is 1, the same
' rule okbut_Click uses when saving.
If Val(LinkBox.Text) < 1 Then
payActCk.Checked = False
ElseIf Val(custrec0.ActToPay0) = 1 Then
payActCk.Checked = True
Else
payActCk.Checked = False
End If

Contactbox.Text = Trim(custrec0.contact0)
Addressbox1.Text = Trim(custrec0.add0)
citybox1.Text = Trim(custrec0.city0)
Pcodebox1.Text = Trim(custrec0.post0)
AddressBox2.Text = Trim(custrec0.Dadd0)
cityBox2.Text = Trim(custrec0.Dcity0)
PcodeBox2.Text = Trim(custrec0.Dpost0)
phbox.Text = Trim(custrec0.ph0)
Faxbox.Text = Trim(custrec0.fax0)

mobBox.Text = Trim(custrec0.MOB0)

EmailBox.Text = Trim(custrec0.email0)

If InStr(EmailBox.Text, "@") > 0 Then
Emailbut.BackColor = Color.LawnGreen
Else
Emailbut.BackColor = Color.Transparent
End If
taxbox.Text = Trim(custrec0.taxnum0)
Termsbox.Text = Trim(custrec0.term0)
MDBox.Text = Trim(custrec0.md0)
acctbox.Text = Trim(custrec0.credact0)
CodeBox.Text = Trim(custrec0.code0)
SpareBox.Text = Trim(custrec0.spare10)

' The stored balance is zero-padded, so "0000000012.50" shows here as "12.50".
PointBALBox.Text = Format(Val(custrec0.pointBAL0), "0.00")
LastDatebox.Text = Trim(custrec0.lastdate0)
LastINVbox.Text = Trim(custrec0.lastinv0)
notesbox.Text = Trim(notes0.TextNotes0)
' The first memo character is a flag, where "*" ticks MemoCk; it is blanked below so the flag
' never appears in memoBox.
If Mid(memo0.TextMemo0, 1, 1) = "*" Then
MemoCk.Checked = True
Else
MemoCk.Checked = False
End If
' Assigning through the Mid$ statement fails on an empty string, so an empty memo is first given
' one space.
If memo0.TextMemo0 = "" Then memo0.TextMemo0 = memo0.TextMemo0 & " "
Mid$(memo0.TextMemo0, 1, 1) = " "
memoBox.Text = Trim(memo0.TextMemo0)
namebox.Select()
End If
End Sub

Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles okbut.Click

' A blank name is treated as a cancel and goes through exitbut_Click with its confirmation prompt.
If Trim(namebox.Text) = "" Then
exitbut_Click(sender, e)
Exit Sub
End If

' Most text fields are stored trimmed with one trailing space; names, addresses and cities also
' pass through BCaseF.
custrec0.name0 = BCaseF(Trim(namebox.Text)) & " "
If mailOpt2.Checked = True Then
custrec0.add2Tag0 = "1"
Else
custrec0.add2Tag0 = "0"
End If
custrec0.first0 = BCaseF(Trim(Firstbox.Text)) & " "
' Val then Str normalises the link, so non-numeric text is stored as "0".
custrec0.LINK0 = Trim(Str(Val(LinkBox.Text)))

If Val(LinkBox.Text) < 1 Then
custrec0.ActToPay0 = "0"

ElseIf payActCk.Checked = True Then
custrec0.ActToPay0 = "1"
Else
custrec0.ActToPay0 = "0"
End If

custrec0.contact0 = BCaseF(Trim(Contactbox.Text)) & " "
custrec0.add0 = BCaseF(Trim(Addressbox1.Text)) & " "
custrec0.city0 = BCaseF(Trim(citybox1.Text)) & " "
custrec0.post0 = Trim(Pcodebox1.Text) & " "
custrec0.Dadd0 = BCaseF(Trim(AddressBox2.Text)) & " "
custrec0.Dcity0 = BCaseF(Trim(cityBox2.Text)) & " "
custrec0.Dpost0 = Trim(PcodeBox2.Text) & " "
custrec0.ph0 = Trim(phbox.Text) & " "
custrec0.fax0 = Trim(Faxbox.Text) & " "

custrec0.MOB0 = Trim(mobBox.Text) & " "
custrec0.email0 = LCase(Trim(EmailBox.Text)) & " "
custrec0.taxnum0 = Trim(taxbox.Text) & " "
custrec0.term0 = Trim(Termsbox.Text)
custrec0.md0 = Trim(MDBox.Text)
custrec0.credact0 = Trim(acctbox.Text) & " "
custrec0.code0 = Trim(CodeBox.Text) & " "
' rate0, locktag0 and ActType0 are forced on every save, and locktag0 "0" releases the record.
custrec0.rate0 = "C"
custrec0.spare10 = Trim(SpareBox.Text) & " "
custrec0.pointBAL0 = Format(Val(PointBALBox.Text), "#0000000000.00")
custrec0.lastdate0 = Trim(LastDatebox.Text) & " "
custrec0.lastinv0 = Trim(LastINVbox.Text) & " "
custrec0.locktag0 = "0"
custrec0.ActType0 = "1"

notes0.TextNotes0 = Trim(notesbox.Text) & " "

If docCk.Checked = True Then
custrec0.doc0 = "1"
Else
custrec0.doc0 = "0"
End If
If MemoCk.Checked = True Then
memo0.TextMemo0 = "*" & Trim(memoBox.Text) & " "
Else
memo0.TextMemo0 = " " & Trim(memoBox.Text) & " "
End If
' The memo is padded or cut to exactly 256 characters, the record length used when saving the memo
' file.
memo0.TextMemo0 = Mid(memo0.TextMemo0 & Space(256), 1, 256)
' The record number becomes a five-digit key, for example 42 gives "00042".
custrec0.custnum0 = Trim(Format(custrecnum, "00000"))
' custaray0 is indexed by record number and custtemparay0 by list position, so both copies stay in
' step with the file.
custaray0(custrecnum) = custrec0
custtemparay0(custlistnum) = custrec0
rwmod.saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
rwmod.saveone("SNameMemo.bw1", 0, custrecnum, 11, 256)
rwmod.saveone("SNameNote.bw1", 0, custrecnum, 12, 2000)
' Only the OK button closes the form; any other sender saves and leaves the form open.
If (sender.NAME = "okbut") Then exitsub()
End Sub
Private Sub exitsub()
custForm.Enabled = True
' Errors while refreshing custForm are ignored, so the form is still hidden.
On Error Resume Next
' A new account rebuilds custForm's list through its VisibleChanged handler, while an edit redraws
' only the row at custlistindex.
If CUSTNEW = 1 Then
custForm.custForm_VisibleChanged(0, Nothing)
Else
custForm.custlist.RedrawItems(custlistindex, custlistindex, False)
End If
custForm.Timer1.Enabled = True
custForm.custlist.Focus()
Me.Hide()
Exit Sub
End Sub
Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles exitbut.Click
' On confirmation, a new record is cleared by ClearcustRecord; in both modes locktag0 is reset and
' only the data file is saved, so memo and notes on disk are left untouched.
If CUSTNEW = 1 Then
If MsgBox("You are about to delete this NEW Contact" & vbCr & "Press Yes to delete record", vbQuestion + vbYesNo) = vbNo Then Exit Sub
custrec0.locktag0 = "0"
ClearcustRecord()
Else
If MsgBox("You are about to Abort changers" & vbCr & "Press Yes to Abort Changes", vbQuestion + vbYesNo) = vbNo Then Exit Sub
custrec0.locktag0 = "0"
End If
custaray0(custrecnum) = custrec0
rwmod.saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
exitsub()
End Sub

Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles texitbut.Click
' Sender is passed as 0, so the confirmation path runs the same way as from the exit button.
exitbut_Click(0, e)
End Sub


''' <summary>
''' Enter or Down moves to the next control and Up to the previous one, wrapping at the ends, and
''' the key is suppressed so the box does not receive it.
''' </summary>
Private Sub namebox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, Pcodebox1.KeyDown, citybox1.KeyDown, Firstbox.KeyDown, PcodeBox2.KeyDown, cityBox2.KeyDown, MDBox.KeyDown, CodeBox.KeyDown, PointBALBox.KeyDown, LastINVbox.KeyDown, SpareBox.KeyDown, Addressbox1.KeyDown, LastDatebox.KeyDown, Termsbox.KeyDown, taxbox.KeyDown, AddressBox2.KeyDown, EmailBox.KeyDown, phbox.KeyDown, mobBox.KeyDown, Faxbox.KeyDown, Contactbox.KeyDown, LinkBox.KeyDown
If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
Me.SelectNextControl(sender, True, True, True, True)
e.SuppressKeyPress = True
End If

If e.KeyData = Keys.Up Then
Me.SelectNextControl(sender, False, True, True, True)
e.SuppressKeyPress = True
End If
End Sub

Private Sub inputform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

If e.KeyData = Keys.Escape Then
texitbut_Click(0, e)
e.SuppressKeyPress = True
End If

If e.KeyData = Keys.F1 Then
helpBut_Click(0, e)
e.SuppressKeyPress = True
Else

End If
End Sub

Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Tminbut.Click
Me.WindowState = FormWindowState.Minimized
End Sub


Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tmaxbut.Click
Me.Height = 610
Me.Width = 779
End Sub

Private Sub exitbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
helpbox.Text = sender.tag
End Sub

Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles helpBut.Click
loadhelp("orsupadd.htm")
End Sub

Private Sub namebox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namebox.Leave, Contactbox.Leave, Firstbox.Leave, Addressbox1.Leave
' The same BCaseF casing that okbut_Click applies is shown to the user as soon as the box is left.
sender.Text = BCaseF(sender.Text)
End Sub
''' <summary>
''' Both email warnings are advisory: the text is kept and focus moves on, while the button turns
''' green whenever an "@" is present.
''' </summary>
Private Sub EmailBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
EmailBox.Text = LCase(Trim(EmailBox.Text))
If InStr(EmailBox.Text, " ") > 0 Then
MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
End If
If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then
MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
End If
If InStr(EmailBox.Text, "@") > 0 Then
Emailbut.BackColor = Color.LawnGreen
Else
Emailbut.BackColor = Color.Transparent
End If
End Sub
Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ResizeNoteBut.Click
' The panel toggles between the 261-wide corner layout and the 741-wide expanded layout, using 280
' as the dividing width.
If Notepanel.Width < 280 Then

Notepanel.Left = 14
Notepanel.Width = 741
Notepanel.Height = 423
Else
Notepanel.Left = 494
Notepanel.Width = 261
Notepanel.Height = 238
End If
notesbox.Focus()
End Sub

Private Sub notesbox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles notesbox.KeyDown
' Escape or Tab leaves the notes, collapses the panel and returns to the name box instead of
' inserting a tab.
If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then
e.SuppressKeyPress = True
namebox.Focus()
Notepanel.Left = 494
Notepanel.Width = 261
Notepanel.Height = 238
End If
End Sub
Private Sub custInputForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
' Escape only moves focus to the exit button, and does nothing while the notes box has focus; it
' does not cancel by itself.
If e.KeyData = Keys.Escape Then
If Not notesbox.Focused Then exitbut.Focus()
End If
If e.KeyData = Keys.F1 Then
helpBut_Click(0, e)
e.SuppressKeyPress = True
Else

End If
End Sub

Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles swapBut.Click
' The shared variable Rub holds each value during the swap of the two addresses, cities and
' postcodes.
Rub = Addressbox1.Text
Addressbox1.Text = AddressBox2.Text
AddressBox2.Text = Rub
Rub = citybox1.Text
citybox1.Text = cityBox2.Text
cityBox2.Text = Rub
Rub = Pcodebox1.Text
Pcodebox1.Text = PcodeBox2.Text
PcodeBox2.Text = Rub
End Sub

Private Sub Pcodebox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
' An empty postcode is taken from the first other record whose postal or delivery city matches,
' compared case-insensitively; the current record is skipped.
If Trim(Pcodebox1.Text) = "" Then
For I = 1 To custendi
If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
Pcodebox1.Text = Trim(custaray0(I).post0)
Exit Sub
End If
If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
Pcodebox1.Text = Trim(custaray0(I).Dpost0)
Exit Sub
End If
Next
End If
End Sub
Private Sub PcodeBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
If Trim(PcodeBox2.Text) = "" Then
' When both cities match, the first postcode is copied without searching the array.
If Trim(citybox1.Text) = Trim(cityBox2.Text) Then
PcodeBox2.Text = Trim(Pcodebox1.Text)
Exit Sub
End If
For I = 1 To custendi
If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
PcodeBox2.Text = Trim(custaray0(I).post0)
Exit For
End If
If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
PcodeBox2.Text = Trim(custaray0(I).Dpost0)
Exit For
End If
Next
End If
End Sub
Private Sub AddressBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
' Comparing UCase with "" is true only for an empty box, and only then is the first address
' copied.
If UCase(AddressBox2.Text) = "" Then
AddressBox2.Text = Trim(Addressbox1.Text)
End If
End Sub
Private Sub cityBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
If UCase(cityBox2.Text) = "" Then
cityBox2.Text = Trim(citybox1.Text)
End If
End Sub


Private Sub nowbut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles nowbut.Click
' The date is built from the shared day, month and year parts joined by datedash0.
LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
End Sub

Private Sub todaybut_Click(ByVal sender As System.Object, ByVal e As EventArgs)
acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
End Sub


Private Sub LastDatebox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastDatebox.Enter
helpbox.Text = sender.tag
If Trim(LastDatebox.Text) = "" Then LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
End Sub

Private Sub acctbox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
helpbox.Text = sender.tag
If Trim(acctbox.Text) = "" Then acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
End Sub

Private Sub docCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docCk.CheckedChanged
If docCk.Checked Then
Docbut.BackColor = Color.DeepSkyBlue
Else
Docbut.BackColor = Color.Transparent
End If
End Sub

Private Sub MDBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDBox.Leave
MDBox.Text = UCase(MDBox.Text)
' Only "M" or "D" is accepted; anything else beeps and returns focus, so the user cannot leave
' until the value is valid.
If Trim(MDBox.Text) = "M" Or Trim(MDBox.Text) = "D" Then

Else
Beep()
MDBox.Focus()
End If

End Sub

Private Sub LinkBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkBox.Leave
' A link above 1 reads that supplier into CHECKcust0, rejects deleted, unnamed or blank ones, and
' otherwise shows whom the account is linked to. A link of 1 is always rejected, and 0 or less
' means no link.
If Val(LinkBox.Text) > 1 Then

rwmod.loadone("SNamedata.bw1", 0, Val(LinkBox.Text), 9, custln)
If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or Trim(CHECKcust0.name0) = "" Then
MsgBox("The Supplier you have linked to is not a valid Supplier", vbCritical, "SUPPLIER LINK")
LinkBox.Focus()
Exit Sub
End If

MsgBox("THIS ACCOUNT IS LINKED TO :" & vbCr & Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & vbCr & Trim(CHECKcust0.contact0) & vbCr & Trim(CHECKcust0.add0) & vbCr & Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")

ElseIf Val(LinkBox.Text) = 1 Then
MsgBox("The Supplier you have linked to is not a valid supplier", vbCritical, "SUPPLIER LINK")
LinkBox.Focus()
Else

End If
End Sub


End Class
