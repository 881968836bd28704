' These are the event handlers behind the order form's main screen. They pick the current order
' book prefix, open the newest, a typed or the last-edited order, copy an order into the current
' book, and blank out a deleted order. They also total orders over a filtered range. All of them
' share module state: Pre is the current prefix, InvNumber the chosen order, InvEndi the book's
' highest valid number as read by loadone from the prefix's OrdTop.iv4, and Rub the text utilform
' returns. Dialog handlers follow one path: refresh InvEndi, prefill utilform with prefix plus
' number, show it modally, split Rub, and range-check against the book. They then either load the
' order and switch to ordTopForm, or restore the previous prefix and number and play a sound.
Option Strict Off
Option Explicit On
Imports C1.C1Excel
Imports C1.Win.C1Spell
Imports Order.ordModule


Partial Public Class ordform
	Inherits System.Windows.Forms.Form
	
	Private Sub bookDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookDnBut.Click
		' The prefix steps through 0-8 to the next digit, 9 to A, A-Y to the next letter, and Z
		' back to 0, so "9" becomes "A" and "Z" becomes "0". Any other character resets to "A".
		If Asc(UCase(CompSetup0.ordprefix0)) > 47 And Asc(UCase(CompSetup0.ordprefix0)) < 57 Then
			CompSetup0.ordprefix0 = Chr(Asc(UCase(CompSetup0.ordprefix0)) + 1)
		ElseIf Asc(UCase(CompSetup0.ordprefix0)) = 57 Then 
			CompSetup0.ordprefix0 = "A"
		ElseIf Asc(UCase(CompSetup0.ordprefix0)) > 64 And Asc(UCase(CompSetup0.ordprefix0)) < 90 Then 
			CompSetup0.ordprefix0 = Chr(Asc(UCase(CompSetup0.ordprefix0)) + 1)
		ElseIf Asc(UCase(CompSetup0.ordprefix0)) = 90 Then 
			CompSetup0.ordprefix0 = "0"
		Else 
			CompSetup0.ordprefix0 = "A"
		End If 
		' After the prefix changes, the new book's count is reloaded and shown. The setup record
		' is saved to this computer's OrdSetup file so the chosen prefix persists.
		PreBox.Text = Trim(CompSetup0.ordprefix0)
		Pre = Trim(CompSetup0.ordprefix0)
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		loadedLabel.Text = " Loaded   " & InvEndi.ToString & "  "
		saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
	End Sub
	
	Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		' An empty book has no newest order to open, so the click only beeps.
		If InvEndi = 0 Then
			Beep()
			Exit Sub
		End If 
		InvNumber = InvEndi
		loadOrder(Pre, InvNumber)
		invreturn = 3
		ordTopForm.Show()
		Me.Hide()
	End Sub
	
	Private Sub loadoldBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadoldBut.Click
		Dim ordFI As System.IO.FileInfo
		Dim Fpre As String
		Dim FinvNumber As Integer
		
		' The current prefix and number are kept so every failed lookup below can restore them.
		Fpre = Pre
		FinvNumber = InvNumber
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		utilform.inputPanel.Visible = True
		utilform.InputLabel.Text = "Load   Order Number"
		utilform.NoteLabel.Visible = True
		utilform.NoteLabel.Text = "Book Prefix must also be entered"
		utilform.TextBox.Text = Pre & InvEndi.ToString
		utilform.Width = 239
		utilform.ShowDialog()
		utilform.NoteLabel.Visible = False
		Me.BringToFront()
		' An empty reply leaves Pre and InvNumber untouched, so nothing needs restoring.
		If Trim(Rub) = "" Then
			Exit Sub
		End If 
		Rub = UCase(Trim(Rub))
		' The first character is the book prefix and the rest is the number, so "B12" gives Pre
		' "B" and InvNumber 12.
		Pre = Mid(Rub, 1, 1)
		InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
		H = 0
		' If the book file does not exist at NetPath, H stays 0 and the fallback below is taken.
		ordFI = New System.IO.FileInfo(NetPath & Pre & "OrdTop.iv4")
		If ordFI.Exists Then
			loadone(Pre & "OrdTop.iv4", H, 1, 0, IvTopLn)
		End If 
		' This fallback treats a reply with no prefix as a number in the original book. For "12",
		' Pre is "1" and InvNumber 2; if book "1" is missing, Val("12") is 12, so Pre returns to
		' Fpre and InvNumber becomes 12. A reply such as "B99" has Val 0 and goes straight to the
		' error tail.
		If H = 0 Or InvNumber > H Then
			If Val(Rub) > 0 Then
				Pre = Fpre
				InvNumber = Val(Rub)
				loadone(Pre & "OrdTop.iv4", H, 1, 0, IvTopLn)
				If H = 0 Then
					Pre = Fpre
					InvNumber = FinvNumber
					GoTo returnload0
				End If 
			Else 
				Pre = Fpre
				InvNumber = FinvNumber
				GoTo returnload0
			End If 
		End If 
		' A fallback number that is still beyond H also ends here, and the original values are
		' restored.
		If InvNumber < 1 Or InvNumber > H Then
			Pre = Fpre
			InvNumber = FinvNumber
		Else 
			' InvEndi is set to the count of the book actually being opened.
			InvEndi = H
			loadOrder(Pre, InvNumber)
			invreturn = 3
			ordTopForm.Show()
			Me.Hide()
			Exit Sub
		End If 
returnload0: 
		' The error tail reloads the count for the restored prefix. Osoundoff0 "1" means beep
		' instead of playing the wav, and On Error Resume Next keeps a missing or unplayable wav
		' from raising.
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If CompSetup0.Osoundoff0 <> "1" Then
			On Error Resume Next
			Dim POSnot As New System.Media.SoundPlayer("posnot.wav")
			POSnot.Play()
		Else 
			Beep()
		End If 
	End Sub
	
	Private Sub copyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyBut.Click
		Dim CopyNum As Integer
		Dim XPre As String
		
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		utilform.inputPanel.Visible = True
		utilform.InputLabel.Text = "Copy   Order Number"
		utilform.NoteLabel.Visible = True
		utilform.NoteLabel.Text = "Book Prefix must also be entered"
		utilform.TextBox.Text = Pre & InvEndi.ToString
		utilform.Width = 239
		utilform.ShowDialog()
		utilform.NoteLabel.Visible = False
		Me.BringToFront()
		If Trim(Rub) = "" Then
			Exit Sub
		End If 
		' A reply under two characters cannot hold both a prefix and a number.
		If Len(Trim(Rub)) < 2 Then
			GoTo returnload1
		End If 
		Rub = UCase(Trim(Rub))
		XPre = Mid(Rub, 1, 1)
		CopyNum = Val(Mid(Rub, 2, Len(Rub) - 1))
		' InvEndi now holds the source book's count. The error tail reloads the current book's
		' count for that reason.
		loadone(XPre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If InvEndi = 0 Then
			GoTo returnload1
		End If 
		If CopyNum < 1 Or CopyNum > InvEndi Then
			GoTo returnload1
		Else 
			loadOrdertocopy(XPre, CopyNum)
			' A free slot in the current book is searched for and returned in InvNumber. Zero
			' means the book has reached the OrdPerBook0 limit.
			FindEmptyOrder(Pre & "OrdTop.iv4", 0, InvNumber, IvTopLn)
			If InvNumber = 0 Then
				MsgBox("Order max size is set to " & AllSetup0.OrdPerBook0 & Chr(13) & "And Order book " & Pre & " is Full!" & Chr(13) & "Please change Book Prefix first.", MsgBoxStyle.Critical)
				Exit Sub
			End If 
			' The copy's status is reset: P becomes N and C becomes R. Any other status is kept.
			IvTopRec0.Page2recnum0 = "0"
			If IvTopRec0.Stat0 = "P" Then
				IvTopRec0.Stat0 = "N"
			End If 
			If IvTopRec0.Stat0 = "C" Then
				IvTopRec0.Stat0 = "R"
			End If 
			' Each of the 80 lines is passed to AdjustStockAndSales with the copy's status and a
			' final argument of 1. Deleting makes the same call with 0.
			For I = 1 To 80
				AdjustStockAndSales(ivlist0(I), IvTopRec0.Stat0, 0, 0, 1)
			Next 
			' The copy is stamped with the current book and today's date; crdate is year, month
			' and day joined. The email and print flags are cleared before it is saved at the free
			' slot.
			IvTopRec0.IPre0 = Pre
			IvTopRec0.IDay0 = dateday0
			IvTopRec0.IMonth0 = datemonth0
			IvTopRec0.IYear0 = dateyear0
			IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
			IvTopRec0.sentEmail0 = "0"
			IvTopRec0.printStat0 = "0"
			saveOrder(Pre, InvNumber)
			newinvtag = 1
			invreturn = 3
			ordTopForm.Show()
			Me.Hide()
			Exit Sub
		End If 
returnload1: 
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If CompSetup0.Osoundoff0 <> "1" Then
			On Error Resume Next
			Dim POSnot As New System.Media.SoundPlayer("posnot.wav")
			POSnot.Play()
		Else 
			Beep()
		End If 
		' The failure path beeps once more after the sound or first beep.
		Beep()
	End Sub
	
	Private Sub addOrders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub
	
	Private Sub PreBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PreBox.KeyUp
		If e.KeyValue = Keys.Enter Then
			addbut.Focus()
		End If
		' Only letter keys (codes 65-90) and digit keys (48-57) switch the book. The whole PreBox
		' text becomes the prefix, and the count and setup are reloaded and saved.
		If (e.KeyValue > 64 And e.KeyValue < 91) Or (e.KeyValue > 47 And e.KeyValue < 58) Then
			Pre = PreBox.Text
			CompSetup0.ordprefix0 = Pre
			loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
			loadedLabel.Text = " Loaded   " & InvEndi.ToString & "  "
			saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
		End If
	End Sub
	
	Private Sub PreBox_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PreBox.PreviewKeyDown
		' The text is selected before each key so a typed character replaces the prefix instead of
		' appending to it.
		PreBox.SelectAll()
	End Sub
	
	Private Sub topdatePanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles topdatePanel.Paint
		panborder(sender, e, 225, 158, 47)
	End Sub
	
	Private Sub BookLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BookLabel.Paint
		panborder(sender, e, 205, 166, 84)
	End Sub
	
	Private Sub loadedLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles loadedLabel.Paint
		panborder(sender, e, 205, 166, 84)
	End Sub
	
	Private Sub lastinvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastinvbut.Click
		Dim OldInvNum As Integer
		Dim oldpre As String
		
		' The restore target is the newest order of the current book.
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		oldpre = Pre
		InvNumber = InvEndi
		OldInvNum = InvNumber
		Rub = Trim(CompSetup0.LastEditOrdNum0)
		If Trim(Rub) = "" Then
			Exit Sub
		End If 
		' Stored values shorter than two characters or exactly six characters long are rejected.
		If Len(Trim(Rub)) < 2 Or Len(Trim(Rub)) = 6 Then
			GoTo returnloadlast0
		End If 
		Rub = UCase(Trim(Rub))
		Pre = Mid(Rub, 1, 1)
		InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
		If InvNumber = 0 Then
			Pre = oldpre
			InvNumber = OldInvNum
			GoTo returnloadlast0
		End If 
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If InvEndi = 0 Then
			Pre = oldpre
			InvNumber = OldInvNum
			GoTo returnloadlast0
		End If 
		If InvNumber < 1 Or InvNumber > InvEndi Then
			Pre = oldpre
			InvNumber = OldInvNum
			GoTo returnloadlast0
		Else 
			loadOrder(Pre, InvNumber)
			invreturn = 3
			ordTopForm.Show()
			Me.Hide()
			Exit Sub
		End If 
returnloadlast0: 
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If CompSetup0.Osoundoff0 <> "1" Then
			On Error Resume Next
			Dim POSnot As New System.Media.SoundPlayer("posnot.wav")
			POSnot.Play()
		Else 
			Beep()
		End If 
	End Sub
	
	Private Sub DelLastInvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelLastInvbut.Click
		Dim OldInvNum, X As Integer
		Dim oldpre As String
		
		oldpre = Pre
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		InvNumber = InvEndi
		OldInvNum = InvNumber
		utilform.inputPanel.Visible = True
		utilform.InputLabel.Text = "DELETE  Order-Number"
		utilform.NoteLabel.Visible = True
		utilform.NoteLabel.Text = "Book Prefix must also be entered"
		utilform.TextBox.Text = Pre & InvEndi.ToString
		utilform.Width = 239
		utilform.ShowDialog()
		utilform.NoteLabel.Visible = False
		Me.BringToFront()
		If Trim(Rub) = "" Then
			Exit Sub
		End If 
		If Len(Trim(Rub)) < 2 Then
			GoTo returnload2
		End If
		Rub = UCase(Trim(Rub))
		Pre = Mid(Rub, 1, 1)
		InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If InvEndi = 0 Then
			Pre = oldpre
			InvNumber = OldInvNum
			GoTo returnload2
		End If 
		If InvNumber < 1 Or InvNumber > InvEndi Then
			Pre = oldpre
			InvNumber = OldInvNum
			GoTo returnload2
		End If 
		loadOrder(Pre, InvNumber)
		' The confirmation defaults to No and shows the order's name, address, city and total as
		' currency. No restores the previous book and plays poscans.wav.
		X = MsgBox("Do you wish to DELETE this Order" & Chr(13) & Pre & InvNumber.ToString & "  " & Trim(IvTopRec0.name0) & Chr(13) & Trim(IvTopRec0.add0) & Chr(13) & Trim(IvTopRec0.city0) & Chr(13) & Format(Val(IvTopRec0.invTotal0), "c"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "DELETE Order")
		If X = vbNo Then
			Pre = oldpre
			InvNumber = OldInvNum
			loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
			If CompSetup0.Osoundoff0 <> "1" Then
				On Error Resume Next
				Dim POScans As New System.Media.SoundPlayer("poscans.wav")
				POScans.Play()
			Else 
				Beep()
			End If 
			Exit Sub
		End If 
		' The answer only decides whether each line's stock changes are reversed. All 80 lines are
		' cleared either way, and IvListOrig0 is set to the cleared line.
		J = MsgBox("Do you wish to remove Stock changes form this form", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Order")
		For I = 1 To 80
			If J = vbYes Then
				AdjustStockAndSales(ivlist0(I), IvTopRec0.Stat0, 0, 0, 0)
			End If 
			cleanInvline(ivlist0(I))
			IvListOrig0(I) = ivlist0(I)
		Next 
		' The order is not removed. It is saved back at the same number as a cleared placeholder
		' named "* DELETED *", with account 00001 and status P.
		cleanInvTop(IvTopRec0)
		IvTopRec0.name0 = "* DELETED *" & Space(29)
		IvTopRec0.Actnum0 = "00001"
		IvTopRec0.Stat0 = "P"
		IvTopRec0.IPre0 = Pre
		saveOrder(Pre, InvNumber)
		Pre = oldpre
		InvNumber = OldInvNum
		Exit Sub
returnload2: 
		loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)
		If CompSetup0.Osoundoff0 <> "1" Then
			On Error Resume Next
			Dim POSnot As New System.Media.SoundPlayer("posnot.wav")
			POSnot.Play()
		Else 
			Beep()
		End If 
		Pre = oldpre
		InvNumber = OldInvNum
	End Sub
	
	Private Sub Label55_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label55.Paint, UserLabel.Paint, jobLabel.Paint, Label51.Paint, Panel1.Paint, Panel2.Paint
		panborder(sender, e, 143, 180, 139)
	End Sub
	
	Private Sub listBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBut.Click
		
		Dim MonthNow As String
		Dim YearNow As String
		Dim bordtag As Integer
		Dim jdtag As Integer
		Dim fromss As String
		Dim userchosen As Integer
		Dim FromDay As Integer
		Dim ToDay As Integer
		' use text/name search options
		Dim FindOpt As Integer
		
		LoadingLabel.Left = 265
		LoadingLabel.Top = 223
		LoadingLabel.Visible = True
		toptext = "Order Totals"
		Refresh()
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' load view data
		IvArayEndi = 0
		' The view array is reallocated with indexes 0 to 50000 and its count reset before the
		' totals load.
		ReDim IvAray0(50000)
		
		If salesCk.Checked = False Then
			userchosen = 0
		Else 
			' The combo index is shifted by one because userchosen 0 means no salesperson filter.
			userchosen = salesCombo.SelectedIndex + 1
			toptext = Trim(User0(userchosen).username0) & "'s " & toptext
		End If 
		
		' The find checks run in order, job 1, spare 3 and code 2, so a later checked option
		' overrides an earlier one. With no-find checked, FindText is a single space.
		FindOpt = 0
		If noFindOpt.Checked = False Then
			FindText = UCase(Trim(FindBox.Text))
			If FindText <> "" Then
				toptext = toptext & " with " & BCaseF(FindText)
				If JobOpt.Checked = True Then
					FindOpt = 1
					toptext = toptext & " in Job No."
				End If
				If SpareOpt.Checked = True Then
					FindOpt = 3
					toptext = toptext & " in " & Trim(AllSetup0.OrdSpareName0)
				End If
				If CodeOpt.Checked = True Then
					FindOpt = 2
					toptext = toptext & " in " & Trim(AllSetup0.OrdCodeName0)
				End If
			End If
		Else 
			FindText = " "
		End If
		If jobCk.Checked = True Then
			jdtag = 1
		Else 
			jdtag = 0
		End If
		If bOrdCk.Checked = True Then
			bordtag = 1
		Else 
			bordtag = 0
		End If
		MonthNow = Trim(monBox.Text)
		YearNow = Trim(YearBox.Text)
		' No-date clears both month and year. The tax-year option clears only the month, and
		' month-year keeps both.
		If noDateOpt.Checked = True Then
			MonthNow = ""
			YearNow = ""
		Else 
			If YOpt.Checked = True Then
				MonthNow = ""
			End If
			If YOpt.Checked = True Then
				toptext = toptext & " in Tax Year " & YearNow
			End If
			If MYOpt.Checked = True Then
				toptext = toptext & " Dated " & MonthNow & "-" & YearNow
			End If
		End If
		ToDay = Val(toNumBox.Text)
		FromDay = Val(FromNumBox.Text)
		TotalPanel.Enabled = False
		TabbutPanel.Enabled = False
		fromss = UCase(Trim(PreToTotBox.Text))
		' The totals are zeroed before LOADInvTotals accumulates them, and the panels stay
		' disabled meanwhile. Cost is total minus labour minus tax: 1200 total, 200 tax and 300
		' labour give 700 cost and 1000 ex-tax.
		totsell = 0
		listtot = 0
		listpaid = 0
		listNPaid = 0
		totTax = 0
		totlabour = 0
		PointsTot = 0
		PartPaid = 0
		ProfitXTaxTot = 0
		LOADInvTotals(fromss, FromDay, ToDay, FindText, userchosen, jdtag, bordtag, FindOpt, MonthNow, YearNow)
		TotalsTopLabel.Text = toptext
		TotCostLabel.Text = Format(listtot - totlabour - totTax, "c")
		TotMarkExLabel.Text = Format(totlabour, "c")
		ExTaxTotLabel.Text = Format(listtot - totTax, "c")
		TaxTotLabel.Text = Format(totTax, "c")
		InvTotLabel.Text = Format(listtot, "c")
		PartPaidLabel.Text = Format(listpaid, "c")
		OStandingLabel.Text = Format(listNPaid, "c")
		TabbutPanel.Enabled = True
		TotalPanel.Enabled = True
		LoadingLabel.Visible = False
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub noDateOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noDateOpt.CheckedChanged
		If noDateOpt.Checked = True Then
			datesetPanel.Visible = False
		Else 
			datesetPanel.Visible = True
		End If
	End Sub
	
	Private Sub MYOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MYOpt.CheckedChanged
		If MYOpt.Checked = True Then
			datesetPanel.Visible = True
			mLabel.Visible = True
			yLabel.Text = "Year"
			yLabel.Visible = True
			monBox.Visible = True
			YearBox.Visible = True
			' A month outside 1-12 becomes the current month and a year below 1900 the current
			' year. The month is then padded to two digits, so "3" becomes "03".
			If Val(monBox.Text) < 1 Or Val(monBox.Text) > 12 Then
				monBox.Text = datemonth0
			End If
			If Val(YearBox.Text) < 1900 Then
				YearBox.Text = dateyear0
			End If
			monBox.Text = Format(Val(monBox.Text), "00")
		End If
	End Sub
	
	Private Sub YOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YOpt.CheckedChanged
		If YOpt.Checked = True Then
			datesetPanel.Visible = True
			mLabel.Visible = False
			yLabel.Text = "Tax Year"
			yLabel.Visible = True
			monBox.Visible = False
			YearBox.Visible = True
			' A year below 1900 is replaced by the current tax year.
			If Val(YearBox.Text) < 1900 Then
				YearBox.Text = taxyear
			End If
		End If
	End Sub
End Class
