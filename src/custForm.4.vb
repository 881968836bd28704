' Prints the supplier list a page at a time and drives the supplier ListView and its find panel.
' Clicks and key releases record the focused row's record number and restart Timer1, whose tick
' fills the detail boxes from the matching custtemparay0 entry. The ListView's item index is
' 0-based and custtemparay0 is 1-based, hence the recurring +1. printlist keeps its place between
' pages in J and pageNum, and PrintListLine advances the shared vertical position by reference.
' Typing in the list jumps to a record-number or name-prefix match, and the find buttons set
' FindText, FindLett, CUSTfindList and subfind before calling custForm_VisibleChanged.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints one page per call, resuming at 1-based position J; a J of zero is treated as 1. If a
    ''' page overflows, J is left on the next unprinted row and pageNum is incremented, which prints
    ''' the continuation notice. A finished list sets pageNum to 0 and prints the total instead.
    ''' </summary>
    Public Sub printlist(ByVal e)

        If J = 0 Then
            J = 1
        End If

        ' Any runtime error jumps to L1, which reports the position reached and clears pageNum so
        ' no further page is signalled.
        On Error GoTo L1

        listForm.PrintTopBox(e, "Selected Suppliers", 0)

        PFontSize = 10
        PFontBold = True
        PFontItalic = True


        Dim Ven, Hed As Integer
        Ven = 5
        Hed = 70

        PrintText(e, "Name", 40, Hed, True)
        PrintText(e, "Address", 250, Hed, True)
        ' Headings follow P: zero gives the email layout matching PrintListLine's P = 0 branch;
        ' any other value gives the contact, mobile and phone layout.
        If P = 0 Then
            PrintText(e, "Email / Contact", 535, Hed, True)
            PrintText(e, "Numbers", 680, Hed, True)
        Else
            PrintText(e, "Contact", 480, Hed, True)
            PrintText(e, "Mobile", 585, Hed, True)
            PrintText(e, "Phone / Fax", 670, Hed, True)
        End If
        Hed += 20

        PDrawWidth = 1.5
        PrintLine(e, 30, Hed, 765, Hed)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        Hed += 5

        PFontSize = 8
        ' With CNT = 6 only rows selected in custlist are printed; J - 1 turns the 1-based record
        ' position into the ListView's 0-based item index.
        If CNT = 6 Then
            While J <= custtempendi
                If custlist.Items(J - 1).Selected Then
                    PrintListLine(e, Hed, J)
                    If Hed > 1050 Then
                        ' J is advanced before the jump, because the increment at the bottom of
                        ' the loop is skipped, so the next page starts after the row just printed.
                        J += 1
                        pageNum += 1
                        GoTo 999
                    End If
                End If
                J += 1
            End While
        Else
            ' Prints every record up to custtempendi; J is advanced before the overflow check, so
            ' a jump also leaves it on the next unprinted row.
            While J <= custtempendi
                PrintListLine(e, Hed, J)
                J += 1
                If Hed > 1050 Then
                    pageNum += 1
                    GoTo 999
                End If
            End While
        End If
        ' Reached only when the loop ends without overflowing, which marks this as the last page.
        pageNum = 0
999:
        ' Column separators run from y = 90 down to the current Hed; the one at x = 565 belongs
        ' only to the non-zero P layout.
        PDrawWidth = 0.25
        If P <> 0 Then
            PrintLine(e, 565, 90, 565, Hed)
        End If
        PrintLine(e, 660, 90, 660, Hed)
        ' PrintListLine adds 2 after drawing each row separator, so stepping back 2 puts the
        ' heavier closing rule exactly over the last separator.
        Hed -= 2
        PDrawWidth = 1

        PrintLine(e, 30, Hed, 765, Hed)

        PDrawWidth = 0.25

        If pageNum > 0 Then
            Hed += 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, Hed, True)
        Else
            Hed += 10
            PFontBold = True
            ' The total is the selection count when only selected rows were printed, otherwise the
            ' full record count.
            If CNT = 6 Then
                PrintText(e, "Total Listed =" & Str(custlist.SelectedIndices.Count), 300, Hed, False)
            Else
                PrintText(e, "Total Listed =" & Str(custtempendi), 300, Hed, False)
            End If
            PFontBold = False
            custlist.Focus()
        End If
        Exit Sub

L1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub


    ''' <summary>
    ''' Prints record AC of custtemparay0 as one block and moves T, which is the caller's Hed passed
    ''' by reference. With P non-zero the block uses two text lines and T grows by 13 + 15 + 2 = 30.
    ''' With P = 0 it uses three, growing by 13 + 13 + 15 + 2 = 43. P is not changed inside, so
    ''' exactly one branch runs.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)

        If P <> 0 Then
            PFontBold = True
            PrintText(e, UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0), 30, T, True)
            PrintText(e, Trim(custtemparay0(AC).contact0), 565, T, False)
            PFontBold = False
            PrintText(e, Trim(custtemparay0(AC).MOB0), 660, T, False)
            ' Phone and fax are printed with their P and F prefixes only when not blank, so empty
            ' values leave no stray letter.
            If Trim(custtemparay0(AC).ph0) <> "" Then
                PrintText(e, "P " & Trim(custtemparay0(AC).ph0), 665, T, True)
            End If
            T += 13
            PrintText(e, Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0), 90, T, True)
            ' Val then Format "0" drops leading zeros, e.g. a stored "00042" prints as 42.
            PrintText(e, "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0"), 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                PrintText(e, "F " & Trim(custtemparay0(AC).fax0), 665, T, True)
            End If
        End If


        If P = 0 Then
            PFontBold = True
            PrintText(e, UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0), 30, T, True)
            PFontBold = False
            PrintText(e, Trim(custtemparay0(AC).email0), 660, T, False)
            If Trim(custtemparay0(AC).ph0) <> "" Then PrintText(e, "P " & Trim(custtemparay0(AC).ph0), 665, T, True)
            T += 13
            PrintText(e, Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0), 90, T, True)
            PrintText(e, "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0"), 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then PrintText(e, "F " & Trim(custtemparay0(AC).fax0), 665, T, True)
            T += 13
            Dim mainAddress, deliveryAddress As String
            mainAddress = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            deliveryAddress = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
            ' The delivery address is compared with the main address as trimmed, joined strings
            ' and printed only when they differ. T has already advanced, so the contact and mobile
            ' stay on the third line either way.
            If mainAddress <> deliveryAddress Then
                PrintText(e, Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0), 90, T, True)
            End If
            PFontBold = True
            PrintText(e, Trim(custtemparay0(AC).contact0), 660, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then PrintText(e, "M " & Trim(custtemparay0(AC).MOB0), 665, T, True)
        End If
        T += 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T += 2

    End Sub


    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub


    ''' <summary>
    ''' Disables itself first, so a burst of clicks or key releases that re-enable the timer
    ''' produces a single refresh.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo dd
        Timer1.Enabled = False
        If custtempendi > 0 Then
            custlistindex = custlist.FocusedItem.Index
            mobbox.Text = Trim(custtemparay0(custlistindex + 1).MOB0)
            sparebox.Text = Trim(custtemparay0(custlistindex + 1).spare10)
            codebox.Text = Trim(custtemparay0(custlistindex + 1).code0)
            FaxBox.Text = Trim(custtemparay0(custlistindex + 1).fax0)
            PhBox.Text = Trim(custtemparay0(custlistindex + 1).ph0)

            ' lastselected caches the record whose memo is shown, so loadone runs only when the
            ' focused record actually changes.
            If Val(custtemparay0(custlistindex + 1).custnum0) <> lastselected Then
                loadone("SNameMemo.bw1", 0, Val(custtemparay0(custlistindex + 1).custnum0), 11, 256)
                lastselected = Val(custtemparay0(custlistindex + 1).custnum0)
                MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
            End If

            ' InStr returns 1 when "@" is the first character, so an address needs text before the
            ' "@" to turn the button green.
            If InStr(custtemparay0(custlistindex + 1).email0, "@") > 1 Then
                Emailbut.BackColor = Color.LawnGreen
            Else
                Emailbut.BackColor = Color.Transparent
            End If

            If Val(custtemparay0(custlistindex + 1).doc0) <> 0 Then
                DocBut.BackColor = Color.DeepSkyBlue
            Else
                DocBut.BackColor = Color.Transparent
            End If
        End If
        ' On the first tick only, custInputForm is activated once and starttag blocks any repeat.
        If starttag = 0 Then
            starttag = 1
            custInputForm.Activate()
        End If
        Exit Sub
' Resume Next continues with the statement after the failing one, for example when no item is
' focused.
dd:     Beep : MsgBox("error in timer tick")
        Resume Next
    End Sub

    ''' <summary>
    ''' rf is set to 1 by MouseLeave and cleared by the total panel, so the list is repainted on
    ''' re-entry only after the mouse has left it, and only when windowsXP0 is "1".
    ''' </summary>
    Private Sub custlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter, custlist.Enter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        If listPanel.Enabled = True Then custlist.Focus()
        helpbox.Text = sender.tag

    End Sub


    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown

        ' Enter acts as the select button while the list panel is enabled. Up and Down clear the
        ' type-ahead buffer, and any other key stops Timer1 until KeyUp restarts it.
        If e.KeyData = Keys.Enter Then If listPanel.Enabled = True Then Selectbut_Click(" ", e)

        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If

    End Sub


    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress

Repeat:
        ' Control and non-ASCII characters clear the search buffer and end the search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If

        ' RESORTS THE LIST AND SEARCHES FOR DATA NUMBER OR NAME
        If csort <> 1 Then
            ' Strips the leading "*" from the current sort column's header, then marks column 1
            ' and rebuilds via resetlistall. custrecnum is taken from the focused row, or from the
            ' first row if none is focused, and 0 is replaced by 1.
            custlist.Columns.Item(csort).Text = Mid(custlist.Columns.Item(csort).Text, 2, Len(custlist.Columns.Item(csort).Text) - 1)
            csort = 1
            custlist.Columns.Item(csort).Text = "*" & custlist.Columns.Item(csort).Text
            If custlist.Items.Count() < 1 Then
                Beep()
                Exit Sub
            End If
            custlistindex = If(custlist.FocusedItem Is Nothing, 0, custlist.FocusedItem.Index)
            custlistnum = custlistindex + 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum = 0 Then
                custrecnum = 1
            End If
            resetlistall()
        End If

        keysfind = keysfind & e.KeyChar
        ' A buffer holding only "1" ends here without searching.
        If keysfind = "1" Then Exit Sub
        For I = 1 To custtempendi

            ' For each record, a number match is tried before a name-prefix match. The buffer is
            ' left-padded to five digits, so "42" compares as "00042".
            If Microsoft.VisualBasic.Right("00000" & keysfind, 5) = custtemparay0(I).custnum0 Then
                custlistnum = I
                repeat = 0
                Exit For
            End If

            If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                custlistnum = I
                repeat = 0
                Exit For
            End If
        Next


        If I = custtempendi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            Else
                Beep()
                keysfind = ""
                repeat = 1
                GoTo Repeat
            End If
        End If
        ' Clearing the key character keeps the ListView from acting on it after the match has been
        ' selected.
        e.KeyChar = Chr(0)

        custlistindex = custlistnum - 1
        ' MultiSelect is off while the match is focused, selected and scrolled into view, and
        ' switched back on afterwards.
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub



    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyUp
        ' Errors are ignored, so a missing focused item leaves custrecnum unchanged. custrecnum
        ' follows the list only while custInputForm is hidden.
        On Error Resume Next
        Dim TIM As Integer
        TIM = custlist.FocusedItem.Index
        If custInputForm.Visible = False Then custrecnum = Val(custtemparay0(TIM + 1).custnum0)

        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True

    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub custlist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.Click
        On Error Resume Next
        Dim TIM As Integer
        TIM = custlist.FocusedItem.Index
        custrecnum = Val(custtemparay0(TIM + 1).custnum0)

        ' Disabling before enabling restarts the 100 ms countdown, so the detail refresh happens
        ' only after the last click.
        Timer1.Enabled = False
        Timer1.Interval = 100
        Timer1.Enabled = True

    End Sub

    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub

    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        ' A right click runs the change button's handler, but only while the list panel is
        ' enabled.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If listPanel.Enabled = True Then changebut_Click(" ", e)
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("orsupp.htm")
    End Sub

    Private Sub findsavebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        ' Each search checkbox is stored as "1" or "0" in CompSetup0, then saveone writes the
        ' setup to a file named for this computer.
        If FirstCk.Checked Then
            CompSetup0.findFirstName0 = "1"
        Else
            CompSetup0.findFirstName0 = "0"
        End If

        If NameCk.Checked Then
            CompSetup0.findName0 = "1"
        Else
            CompSetup0.findName0 = "0"
        End If

        If AddCk.Checked Then
            CompSetup0.findAddress0 = "1"
        Else
            CompSetup0.findAddress0 = "0"
        End If

        If cityCk.Checked Then
            CompSetup0.findCity0 = "1"
        Else
            CompSetup0.findCity0 = "0"
        End If

        If PostCk.Checked Then
            CompSetup0.findPostCode0 = "1"
        Else
            CompSetup0.findPostCode0 = "0"
        End If

        If PhCk.Checked Then
            CompSetup0.findPhone0 = "1"
        Else
            CompSetup0.findPhone0 = "0"
        End If

        If ContactCk.Checked Then
            CompSetup0.findContact0 = "1"
        Else
            CompSetup0.findContact0 = "0"
        End If

        If SpareCk.Checked Then
            CompSetup0.findSpare0 = "1"
        Else
            CompSetup0.findSpare0 = "0"
        End If

        If CodeCk.Checked Then
            CompSetup0.findCode0 = "1"
        Else
            CompSetup0.findCode0 = "0"
        End If

        If MobCk.Checked Then
            CompSetup0.findmob0 = "1"
        Else
            CompSetup0.findmob0 = "0"
        End If

        If EmailCk.Checked Then
            CompSetup0.findemail0 = "1"
        Else
            CompSetup0.findemail0 = "0"
        End If
        saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub


    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click

        subfind = 0

        ' finds customers etc
        toppanel.Enabled = False
        ' Disabling the top and list panels leaves only the find panel usable until one of its
        ' buttons restores them. The &7 and &8 prefixes make 7 and 8 the access keys for the two
        ' configurable fields.
        listPanel.Enabled = False
        findPanel.Visible = True

        SpareCk.Text = "&7 " & Trim(Allsetup0.OrdSpareName0)
        CodeCk.Text = "&8 " & Trim(Allsetup0.OrdCodeName0)


        findTextBox.SelectAll()
        findTextBox.Select()

    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
    End Sub

    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False

        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))

        ' CUSTfindList becomes 2 for text only, 3 for letters only, 0 for neither and 1 for both;
        ' subfind 0 distinguishes this from SubFindBut.
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        subfind = 0
        custForm_VisibleChanged(0, e)
    End Sub

    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False

        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))

        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        ' This differs from findOkBut only in setting subfind to 1 before the same refresh call.
        subfind = 1
        custForm_VisibleChanged(0, e)
    End Sub
End Class
