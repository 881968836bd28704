' Supplier list form: this part filters the supplier array into the visible result list and
' handles the find keys. It also acts on the one highlighted supplier: its documents, starting an
' order, filling the current order header, listing its orders or emailing it. custtemparay0
' (1-based, custtempendi entries) holds the list rows, so ListView index n maps to entry n+1.
' finddatasub rebuilds that array, reading the search fields through GetDataStringf. The action
' buttons first check that exactly one row is focused and selected. They then read the supplier
' number from that row and load the full record into custrec0, which later steps such as EmailCust
' read.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds custtemparay0 and custtempendi from a source array chosen by subfind. With subfind
    ''' = 0 it reads the full supplier array; otherwise it reads the current results, so each search
    ''' narrows the previous one. CUSTfindList picks the filter, the top label and the exit button
    ''' look. For any value other than 0, 1, 2, 3 or 5, no block runs and the list keeps its old
    ''' contents.
    ''' </summary>
    Sub finddatasub()
        'find other 
        Dim M As Integer


        '-------------
        If subfind = 0 Then
            ' Full list: custendi is the last used index of custaray0. Element 1 is never scanned,
            ' because every loop below starts at 2.
            M = custendi
            ReDim findaray0(M)
            findaray0 = custaray0
        Else
            ' With the shift by one, the old results 1..custtempendi sit at 2..custtempendi+1, so
            ' M is that last index. Because findaray0 is a separate copy, the loops can overwrite
            ' custtemparay0 while they read it.
            M = custtempendi + 1
            ReDim findaray0(M)
            ' Here findaray0 is a copy of custtemparay0 moved up one place, so result 1 sits at
            ' index 2 where the loops below start, and the loops rebuild custtemparay0 from it.
            Array.Copy(custtemparay0, 1, findaray0, 2, custtempendi)
        End If
        If CUSTfindList = 0 Then

            ' The count restarts at zero and rows are written from index 1 up, so a rebuilt list
            ' never keeps stale entries below custtempendi.
            custtempendi = 0
            toplabel.Text = "SELECT SUPPLIER "
            exitbut.Text = "E&xit"
            exitbut.BackColor = Color.Transparent

            For I = 2 To M
                ' Mode 0 keeps every row whose name is not blank and applies no text filter.
                If Trim$(findaray0(I).name0) = "" Then GoTo Mdi
                custtempendi = custtempendi + 1
                custtemparay0(custtempendi) = findaray0(I)
Mdi:
            Next I
        End If

        'clear box and search for new items----------------
        If CUSTfindList = 1 Then

            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.Coral

            For I = 2 To M
                ' A row passes only if the first letter of its name, upper-cased, appears in
                ' FindLett. For example, with FindLett "ABC", "baker" passes and "Smith" is
                ' skipped.
                If InStr(FindLett, UCase$(Mid$(findaray0(I).name0, 1, 1))) <= 0 Then GoTo Chk5
Rad1:
                ' The row must also contain FindText somewhere in the upper-cased text of the
                ' ticked fields.
                If InStr(UCase$(GetDataStringf(I)), FindText) <= 0 Then GoTo Chk5
                custtempendi = custtempendi + 1
                custtemparay0(custtempendi) = findaray0(I)
Chk5:
            Next I
        End If

        '---------Search from beginning-------------
        If CUSTfindList = 2 Then

            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed

            For I = 2 To M
                ' Mode 2 drops the letter filter: any non-blank name whose ticked fields contain
                ' FindText is kept.
                If Trim$(findaray0(I).name0) = "" Then GoTo Chk4
                If InStr(UCase$(GetDataStringf(I)), FindText) <= 0 Then GoTo Chk4
                custtempendi = custtempendi + 1
                custtemparay0(custtempendi) = findaray0(I)
Chk4:
            Next I

        End If
        ' SHOW ONLY --------------------------------------------

        If CUSTfindList = 3 Then

            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed

            For I = 2 To M
                ' Mode 3 filters by first letter only and does not test FindText.
                If InStr(FindLett, UCase$(Mid$(findaray0(I).name0, 1, 1))) <= 0 Then GoTo Chk6
Rad6:
                custtempendi = custtempendi + 1
                custtemparay0(custtempendi) = findaray0(I)
Chk6:
            Next I
        End If

        If CUSTfindList = 5 Then
            custtempendi = 0
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed

            For I = 2 To M
                ' Mode 5 keeps non-blank names whose pointYN0 trims to exactly "1". It leaves
                ' toplabel as it was.
                If Trim$(findaray0(I).name0) = "" Or Trim$(findaray0(I).pointYN0) <> "1" Then GoTo Chk9
                custtempendi = custtempendi + 1
                custtemparay0(custtempendi) = findaray0(I)
Chk9:
            Next I

        End If
    End Sub

    Function GetDataStringf(ByVal I As Integer) As String
        Dim temp$ = ""
        If FirstCk.Checked = True Then
            temp = temp + findaray0(I).first0
        End If
        If NameCk.Checked = True Then
            temp = temp + findaray0(I).name0
        End If
        ' One box covers two fields: AddCk adds both add0 and Dadd0, and cityCk adds both city0
        ' and Dcity0.
        If AddCk.Checked = True Then
            temp = temp + findaray0(I).add0
        End If
        If AddCk.Checked = True Then
            temp = temp + findaray0(I).Dadd0
        End If
        If cityCk.Checked = True Then
            temp = temp + findaray0(I).city0
        End If
        If cityCk.Checked = True Then
            temp = temp + findaray0(I).Dcity0
        End If
        If PostCk.Checked = True Then
            ' Postcodes add only their first Len(FindText) characters, padded with spaces when
            ' shorter, so they match from their start. For example, with FindText "40" and post0
            ' "4000", the text gets "40". A search for "00" could not hit that postcode.
            temp = temp + Mid$(findaray0(I).post0 + Space(50), 1, Len(FindText))
        End If
        If PostCk.Checked = True Then
            temp = temp + Mid$(findaray0(I).Dpost0 + Space(50), 1, Len(FindText))
        End If
        If PhCk.Checked = True Then
            temp = temp + findaray0(I).ph0
        End If
        If ContactCk.Checked = True Then
            temp = temp + findaray0(I).contact0
        End If
        If SpareCk.Checked = True Then
            temp = temp + findaray0(I).spare10
        End If
        If CodeCk.Checked = True Then
            temp = temp + findaray0(I).code0
        End If
        If MobCk.Checked = True Then
            temp = temp + findaray0(I).MOB0
        End If
        If EmailCk.Checked = True Then
            temp = temp + findaray0(I).email0
        End If
        Return temp
    End Function

    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        ' Enter runs the same search as the OK button. SuppressKeyPress stops the key from also
        ' reaching the text box.
        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            ' Down goes straight to the letter box. Up steps back to the previous control in tab
            ' order.
            findLetBox.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub findLetBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown
        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            ' Down moves forward in tab order and Up moves back, so the arrow keys walk through
            ' the find controls.
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub custForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the innermost open view first: the new-order panel, then the find panel,
        ' and otherwise the form itself.
        If e.KeyData = Keys.Escape And newIvPanel.Visible = True Then ' ordpanel visible means it is showing
            ExitNewBut_Click(0, e)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.Escape Then

            If findPanel.Visible = True Then  'and it is not maim order type
                FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If e.KeyData = (Keys.F1) Then
            ' F1 opens help from anywhere on the form.
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the document manager for the one selected supplier and hides this form while that
    ''' modal dialog is up.
    ''' </summary>
    Private Sub DocBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocBut.Click
        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        ' Timer1 is off while the row is checked and the dialog is open; it is switched back on at
        ' the end.
        Timer1.Enabled = False
        custlist.Select()
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ' The ListView index is 0-based while custtemparay0 starts at 1, so row 0 is entry 1.
        custlistnum = custlistindex + 1 '(1 for name data )
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A supplier number that reads as 0 means the row has no usable record, so nothing opens.
        If custrecnum = 0 Then Beep() : Exit Sub
        ' this is all set up in toplist proc have same as well on list form for variables
        docmanform.listNameLabel.Text = "For " & custtemparay0(custlistnum).name0
        custlist.Focus()
        Me.Visible = False
        DocManType = 0 ' from cust file
        docmanform.ShowDialog()
        Me.Visible = True
        Me.BringToFront()
        ' After the dialog, the row's doc0 is set from custrec0.doc0 so the list entry agrees with
        ' the record.
        custtemparay0(custlistnum).doc0 = custrec0.doc0

        Timer1.Enabled = True
    End Sub



    ''' <summary>
    ''' Acts on the one selected supplier in the way custlisttype asks: types 1 and 4 open the
    ''' new-order panel, type 2 fills the order header IvTopRec0, and type 3 only hides the form
    ''' with custrec0 and custrecnum set.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        'Return select to ordtop
        custlist.Select()
        'toplist = not best for custlisttype=1

        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index
        ' The focused row must also be highlighted, so the focused row is the one the user chose.
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Supplier Clicked was not Highlighted with Focus." & Chr(13) &
                   "Please Click and Highlight the Last Supplier Even if it looks ok.", MsgBoxStyle.Critical, "Order list ") : Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Supplier was selected", MsgBoxStyle.Exclamation) : Exit Sub
        End If


        custlistnum = custlistindex + 1 '(1 for name data )
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A zero number resets custrecnum to 1 before leaving, so the shared value is never left
        ' at 0.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        ' Record 1 is copied from the in-memory custaray0; any other number is read from the
        ' supplier data file into custrec0.
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
        Else
            loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        End If

        If custlisttype = 1 Or custlisttype = 4 Then
            jobbox.Select()
            'NOTE!!  Text from other cust name will not show in this phone look up unless you change the index to look first!!!!!!  
            If Val(custrec0.LINK0) > 1 Then
                ' Only link numbers above 1 are followed. The linked record is accepted only if
                ' its name is not blank, "* DELETED *" or "* NO NAME *"; otherwise the order panel
                ' does not open.
                loadone("SNamedata.bw1", 0, Val(custrec0.LINK0), 9, custln)
                If UCase(Trim$(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim$(CHECKcust0.name0)) = "* NO NAME *" Or Trim$(CHECKcust0.name0) = "" Then
                    MsgBox("The Supplier you have linked to is not a valid Supplier", MsgBoxStyle.Critical, "SUPPLIER LINK") : Exit Sub
                Else
                    MsgBox("THIS ACCOUNT IS LINKED TO : " & Trim$(custrec0.LINK0) & Chr(13) &
                           Trim$(CHECKcust0.name0) & " " & Trim$(CHECKcust0.first0) & Chr(13) &
                           Trim$(CHECKcust0.contact0) & Chr(13) &
                           Trim$(CHECKcust0.add0) & Chr(13) &
                           Trim$(CHECKcust0.city0) & " " & Trim$(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
                End If
            End If
            loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
            ' A memo that starts with "*" pops up before the order is opened.
            If Mid$(memo0.TextMemo0, 1, 1) = "*" Then
                MsgBox(memo0.TextMemo0, , "Suppliers Memo")
            End If

            'open order
            newIvPanel.Visible = True
            ' The list and top panels are disabled so the supplier cannot change while the order
            ' panel is open.
            listPanel.Enabled = False
            toppanel.Enabled = False
            custlist.Enabled = False


            jobLabel.Text = "Job Number"

            ' The tax number box is live only when TaxBeforMarkup0 reads as 1; otherwise it is
            ' blanked and locked.
            If Val(AllSetup0.TaxBeforMarkup0) = 1 Then
                STaxBox.Enabled = True
                STaxBox.Text = Trim$(AllSetup0.MySTaxNum0)
            Else
                STaxBox.Enabled = False
                STaxBox.Text = " "
            End If

            Code1Label.Text = Trim$(AllSetup0.OrdCodeName0)

            Spare1Label.Text = Trim$(AllSetup0.OrdSpareName0)
            Spare1Box.Text = Trim$(custrec0.spare10)
            code1Box.Text = Trim$(custrec0.code0)


            ' A user number below 1 is stored as "01" so the combo index below is at least 0. For
            ' example, "03" selects index 2.
            If Val(pinSetup0.user0) < 1.0 Then pinSetup0.user0 = "01"
            salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
            jobbox.Select()
        ElseIf custlisttype = 2 Then

            ' Type 2 writes the chosen supplier into the current order header.
            IvTopRec0.printStat0 = "0" ' set default to no flags
            ' The creation date can be reset only when the header's account differs from the
            ' chosen one. No is the default button; a yes writes year, month and day joined with
            ' no separator.
            If Val(IvTopRec0.Actnum0) <> custrecnum Then
                Dim doit As Boolean = MsgBox(" Do You wish to set the Creation Date to todays date?" & Chr(13), vbYesNo + vbDefaultButton2 + vbQuestion, "Change Creation Date") = vbYes
                If doit = True Then IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
            End If
            IvTopRec0.Actnum0 = custrecnum.ToString
            IvTopRec0.LinkedActnum0 = custrec0.LINK0

            IvTopRec0.name0 = custrec0.name0
            IvTopRec0.first0 = custrec0.first0
            IvTopRec0.contact0 = custrec0.contact0
            IvTopRec0.add0 = custrec0.add0
            IvTopRec0.city0 = custrec0.city0
            IvTopRec0.post0 = custrec0.post0

            IvTopRec0.Dadd0 = custrec0.Dadd0
            IvTopRec0.Dcity0 = custrec0.Dcity0
            IvTopRec0.Dpost0 = custrec0.Dpost0

            IvTopRec0.add2tag0 = custrec0.add2Tag0
            IvTopRec0.spare10 = custrec0.spare10
            IvTopRec0.code0 = custrec0.code0

            IvTopRec0.sentEmail0 = "0" ' no emails sent yet
            IvTopRec0.ph0 = custrec0.ph0
            IvTopRec0.fax0 = custrec0.fax0
            IvTopRec0.MOB0 = custrec0.MOB0
            ' term0 becomes two digits, so "7" is stored as "07".
            IvTopRec0.term0 = Format$(Val(custrec0.term0), "00")

            IvTopRec0.rate0 = custrec0.rate0
            IvTopRec0.md0 = custrec0.md0
            IvTopRec0.taxnum0 = custrec0.taxnum0

            ' The record is read again from the file, given the order number and today's date as
            ' day-month-year, and written back.
            loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
            custrec0.lastinv0 = Pre & InvNumber.ToString
            custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
            ordTopForm.Show()
            Me.Hide()
        ElseIf custlisttype = 3 Then
            ' Type 3 hides the form and leaves the chosen record in custrec0 and custrecnum.
            Me.Hide()


        Else
            'NOTE!!  Text from other cust name will not show in this phone look up unless you change the index to look first!!!!!!  
        End If

    End Sub


    ''' <summary>
    ''' Opens the order list filtered to the selected supplier's account, with its filter boxes set,
    ''' and hides this form.
    ''' </summary>
    Private Sub listbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listbut.Click
        'Return select to listfrom
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        custlistnum = custlistindex + 1 '(1 for name data )
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)

        ' listreturn 2 records that the order list was opened from this form.
        listreturn = 2
        listForm.Show()
        listForm.FindTopLabel.Text = "List Orders For Account " & custrecnum.ToString
        toptext = "Found Orders For Account " & custrecnum.ToString
        listForm.newIvListPanel.Visible = True
        listForm.PayAllCk.Checked = True
        listForm.FormAllCk.Checked = True
        listForm.SalesCk.Checked = True

        listForm.findBox.Text = ""
        listForm.listPanel.Enabled = False
        listForm.totalPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.Listall.Enabled = False
        listForm.LoadingLabel.Visible = False
        ' A blank list prefix, or one whose first character code is 0, falls back to ordprefix0.
        ' If that is blank too, both become "A", so bookBox always gets a value.
        If Trim$(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then CompSetup0.ordprelist0 = CompSetup0.ordprefix0
        If Trim$(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then CompSetup0.ordprelist0 = "A" : CompSetup0.ordprefix0 = "A"
        listForm.bookBox.Text = CompSetup0.ordprelist0
        listForm.BookAllCk.Checked = False
        listForm.CurrentBkCk.Checked = False
        listForm.EnteredBkCk.Checked = True
        listForm.bookBox.Enabled = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Checks that one supplier is selected, loads its record into custrec0 and hands over to
    ''' EmailCust.
    ''' </summary>
    Private Sub Emailbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Emailbut.Click

        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Supplier Clicked was not Highlighted with Focus." & Chr(13) &
                   "Please Click and Highlight the Last Supplier Even if it looks ok.", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Supplier was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        custlistnum = custlistindex + 1 '(1 for name data )
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Unlike the other buttons, a zero number here goes on with record 1 instead of stopping.
        If custrecnum = 0 Then custrecnum = 1
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        EmailCust()
        custlist.Focus()

    End Sub
    ''' <summary>
    ''' Emails the supplier now in custrec0, through either the EmailForm dialog and SMTP or
    ''' Outlook, as useOutlook0 chooses. The caller must load custrec0 first.
    ''' </summary>
    Sub EmailCust()

        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True

        ' When no sender address is set up, the From address comes from header entry 6 instead.
        EmailForm.Host = Trim$(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim$(pinSetup0.EmailAdd0) + " "
        If Trim$(pinSetup0.EmailAdd0) = "" Then
            EmailForm.From = Trim$(HEAD0(6).textdata0)
        End If

        EmailForm.To = custrec0.email0

        EmailForm.Subject = "Mail From " & Trim$(HEAD0(1).textdata0)
        ' The body starts with six empty lines for the user to type above.
        EmailForm.Message = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        ' The dialog is shown again after each failed SMTP send. The loop ends only on cancel, on
        ' a successful send or after the single Outlook send.
        Do
            EmailForm.HTMLMessage = " "  'clear any html code

            If Val(pinSetup0.useOutlook0) = 0 Then
                EmailForm.ShowDialog()
                Me.Visible = True
                Me.BringToFront()
                ' Cancel clears the attachments and restores the panel and cursor before leaving.
                If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    notePanel.Visible = False
                    EmailForm.Attachments = Nothing
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                notePanel.Visible = True
                Cursor = Cursors.WaitCursor
                ' DoEvents lets the notice panel and wait cursor draw before the send blocks the
                ' form.
                Application.DoEvents()

                ' The send uses what the user typed in the dialog's From, To and Subject boxes,
                ' not the values set above.
                If EmailForm.SendSMTPEmail(Trim$(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> EmailForm.EmailModError.None Then
                    MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                    notePanel.Visible = False
                    Cursor = Cursors.Default

                    ' After a failure, the typed body becomes Message, so the next dialog shows
                    ' the user's text again.
                    EmailForm.Message = EmailForm.MessageTxt.Text
                Else
                    notePanel.Visible = False
                    Cursor = Cursors.Default
                    Exit Do
                End If
            Else
                ' With Outlook the dialog is skipped: the body is only the letterhead HTML, and
                ' the letterhead file is also attached.
                EmailForm.Message = EmailForm.letterheadhtml() 'just get red letterhead code
                EmailForm.attachLHeadFile = True 'always add letterhead as attachment if pdf is not required.
                EmailForm.SendOutlookEmail(Trim$(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
                Exit Do
            End If
        Loop
        ' Attachments are cleared after each send so the next email starts without them.
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Cursor = Cursors.Default

    End Sub
End Class
