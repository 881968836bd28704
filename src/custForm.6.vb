' Runs the customer form's event handlers: help text on hover, copying and dialing phone numbers,
' starting a new order or return from the selected account, opening that account's last or unpaid
' orders, and listing suppliers whose parts need reordering. Most state is shared module-level
' data (IvTopRec0, custrec0, CompSetup0, pinSetup0, custrecnum, H), moved through loadone/saveone
' calls that take a file name, a record number and a record length. Records are read, changed and
' written back in that order, so fields the code does not touch stay as they were on disk. The
' part list is cached by file name in loadparts and is reloaded only when the chosen file changes.
Imports System.IO
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check box shares this handler, so the text in helpbox comes from the Tag of whichever
    ''' control was entered, read late-bound through sender.
    ''' </summary>
    Private Sub FirstCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailCk.Enter, EmailCk.MouseEnter, FirstCk.MouseEnter, FirstCk.Enter, MobCk.Enter, MobCk.MouseEnter, CodeCk.Enter, CodeCk.MouseEnter, SpareCk.Enter, SpareCk.MouseEnter, ContactCk.Enter, ContactCk.MouseEnter, PhCk.Enter, PhCk.MouseEnter, PostCk.Enter, PostCk.MouseEnter, cityCk.Enter, cityCk.MouseEnter, AddCk.Enter, AddCk.MouseEnter, NameCk.Enter, NameCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' The clipboard is cleared first, then the trimmed number is copied with one trailing space
    ''' appended.
    ''' </summary>
    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, mobbox.MouseClick, FaxBox.MouseClick

        Clipboard.Clear()
        Clipboard.SetText(Trim(sender.text.ToString) & " ")

    End Sub

    Private Sub PhBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhBox.MouseEnter, mobbox.MouseEnter, FaxBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Closes the new-order panel, unlocks the list controls, then stores the sales person and tax
    ''' number choices; newinvBut_Click also calls this, so both paths save those choices.
    ''' </summary>
    Private Sub ExitNewBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitNewBut.Click

        newIvPanel.Visible = False
        listPanel.Enabled = True
        toppanel.Enabled = True
        custlist.Enabled = True
        savenewopt()

    End Sub
    ''' <summary>
    ''' Loads the setup record, changes one field and saves it back, so the record's other fields
    ''' keep their values on disk. The combo index is 0-based and User0 is used from index 1, so H +
    ''' 1 is needed; with no selection H is -1 and element 0 is read.
    ''' </summary>
    Private Sub savenewopt()

        H = salesCombo.SelectedIndex

        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        ' The user number is padded to two digits, so "7" is stored as "07".
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")

        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)


        ' The tax number is written back only while its box is enabled, and a single space is
        ' appended after trimming.
        If STaxBox.Enabled = True Then

            loadone("AllSetup.fil", 0, 1, 6, SUln)
            AllSetup0.MySTaxNum0 = Trim(STaxBox.Text) & " "
            saveone("AllSetup.fil", 0, 1, 6, SUln)

        End If

    End Sub
  
    ''' <summary>
    ''' Builds a fresh order header from the form fields and the loaded customer record. It clears
    ''' the 80 lines, finds a free order number in the current book and saves the order. It then
    ''' stamps the customer's last order and date, and hands over to ordTopForm.
    ''' </summary>
    Private Sub newinvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderBut.Click, RABut.Click

        ' Pre names the order file searched below, is stored in the header, and prefixes the
        ' number recorded as the customer's last order.
        Pre = Trim(CompSetup0.ordprefix0)

        savenewopt()

        cleanInvTop(IvTopRec0)

        ' The clicked button decides the status: OrderBut gives "N" and RABut gives "R".
        If sender.name.ToString = "OrderBut" Then

            IvTopRec0.Stat0 = "N"

        End If

        If sender.name.ToString = "RABut" Then

            IvTopRec0.Stat0 = "R"

        End If

        IvTopRec0.IPre0 = Pre
        IvTopRec0.job0 = jobbox.Text
        IvTopRec0.order0 = refBox.Text
        IvTopRec0.spare10 = Spare1Box.Text
        IvTopRec0.code0 = code1Box.Text
        ' Unassigned fixed-width fields are filled with spaces of their stored length.
        IvTopRec0.recordnum0 = Space(5)
        IvTopRec0.printStat0 = "0"
        IvTopRec0.PageLen0 = Space(2)
        IvTopRec0.Page2recnum0 = Space(5)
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
        IvTopRec0.sentEmail0 = "0"
        IvTopRec0.ph0 = custrec0.ph0
        IvTopRec0.fax0 = custrec0.fax0
        IvTopRec0.MOB0 = custrec0.MOB0
        ' Term is padded to two digits, so "3" becomes "03".
        IvTopRec0.term0 = Format(Val(custrec0.term0), "00")

        IvTopRec0.rate0 = custrec0.rate0
        IvTopRec0.md0 = custrec0.md0
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        IvTopRec0.taxnum0 = STaxBox.Text
        ' add in the calander date
        IvTopRec0.crdate0 = Year(DatePicker.Value) & Format(Month(DatePicker.Value), "00") & Format(Microsoft.VisualBasic.Day(DatePicker.Value), "00")
        ' Hour and minute are not padded, so 9:05 is stored as "9:5".
        IvTopRec0.time0 = Hour(Now).ToString & ":" & Minute(Now).ToString
        IvTopRec0.invTotal0 = "0"
        IvTopRec0.PartPaid0 = "0"
        IvTopRec0.LabourTot0 = "0"
        IvTopRec0.invtaxtot0 = "0"
        IvTopRec0.ProfitXTaxTot0 = "0"
        IvTopRec0.pointBAL0 = "0"
        H = salesCombo.SelectedIndex
        ' Unlike pinSetup0.user0, the staff number is copied without two-digit formatting.
        IvTopRec0.Staff0 = User0(H + 1).userNum0

        IvTopRec0.PaymentType0 = Space(10)
        IvTopRec0.locktag0 = "0"
        IvTopRec0.doctag0 = "0"

        ' save old data for stock data lookup of prices
        IvTopRec0.notUsed0 = Space(8)

        ' Each of the 80 lines is cleared and copied into IvListOrig0, so both arrays start out
        ' equal and empty.
        For I = 1 To 80
            cleanInvline(ivlist0(I))

            IvListOrig0(I) = ivlist0(I)
        Next

        ' Closing the panel here runs savenewopt a second time.
        ExitNewBut_Click(sender, e)

        ' A returned InvNumber of 0 means no free slot exists in this prefix's order file, which
        ' the message below reports as a full book.
        FindEmptyOrder(Pre & "OrdTop.iv4", 0, InvNumber, IvTopLn)

        If InvNumber = 0 Then

            MsgBox("Order max size is set to " & AllSetup0.OrdPerBook0 & vbCr & "And Order book " & Pre & " is Full!" & vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        saveOrder(Pre, InvNumber)

        ' The customer record is reloaded from disk before it is stamped, then saved. For example,
        ' Pre "A" and number 12 give lastinv0 "A12", and the date is stored as day-month-year with
        ' dashes.
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)

        custrec0.lastinv0 = Pre & InvNumber.ToString

        custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0

        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)

        newinvtag = 1

        ' invreturn is 3 on this path and 2 in LastInvBut_Click.
        invreturn = 3

        ordTopForm.Show()

        Me.Hide()

    End Sub
    ''' <summary>
    ''' A checkstop of 1 swallows one change event and resets it to 0. Otherwise the options are
    ''' saved, retotaltags is set and the selection is rerun.
    ''' </summary>
    Private Sub TotalsCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)


        If checkstop = 1 Then

            checkstop = 0

        Else

            savenewopt()

            retotaltags = 1

            Selectbut_Click(sender, e)

        End If

    End Sub
    Private Sub jobbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobbox.MouseEnter, jobbox.Enter, Spare1Box.Enter, Spare1Box.MouseEnter, code1Box.Enter, code1Box.MouseEnter, STaxBox.Enter, STaxBox.MouseEnter, UserChangeBut.MouseEnter, refBox.Enter, refBox.MouseEnter, saveuserBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub ExitNewBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderBut.Enter, OrderBut.MouseEnter, ExitNewBut.MouseEnter, ExitNewBut.Enter, RABut.Enter, RABut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' The list needs a selected entry. The input box offers the current name, and an empty reply
    ''' such as Cancel leaves the name unchanged. Record H + 1 is saved in either case.
    ''' </summary>
    Private Sub UserChangeBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click

        H = salesCombo.SelectedIndex

        If H = -1 Then

            Beep()

            MsgBox("Select a place in the list to change First.")

            Exit Sub

        End If

        Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", _
        "Change Sales person", User0(H + 1).username0))

        If Rub <> "" Then

            ' The name is stored in User0 and mirrored into the combo text as "number - name".
            User0(H + 1).username0 = Rub

            salesCombo.Items(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0

        End If

        saveone("UserName.fil", 0, H + 1, 4, Userln)

    End Sub
  
    Private Sub custlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDoubleClick

        ' Double-clicking acts as Select only while listPanel is enabled; the " " passed as sender
        ' is not a control.
        If listPanel.Enabled = True Then

            Selectbut_Click(" ", e)

        End If

    End Sub
    ''' <summary>
    ''' Opens listForm on the unpaid orders of the focused account. The focus must sit on the one
    ''' and only selected row, and the row index + 1 finds the account number in the 1-based
    ''' custtemparay0.
    ''' </summary>
    Private Sub LNotPaid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LNotPaid.Click

        custlist.Select()

        If custlist.Items.Count < 1 Then

            Beep()

            Exit Sub
        End If

        If custlist.FocusedItem Is Nothing Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation, )
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation, )

            Exit Sub

        End If

        custlistnum = custlistindex + 1

        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        ' An account number of 0 aborts with a beep and resets custrecnum to 1.
        If custrecnum = 0 Then

            custrecnum = 1

            Beep()

            Exit Sub

        End If

        'load in the custfile record from the exact record postion
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)

        listreturn = 2
        listForm.Show()
        listForm.FindTopLabel.Text = "List Orders For Account " & custrecnum.ToString
        toptext = "Found Orders For Account " & custrecnum.ToString

        listForm.newIvListPanel.Visible = True

        listForm.PayAllCk.Checked = False
        listForm.NotPaidCk.Checked = True
        listForm.PaidCk.Checked = False
        listForm.FormAllCk.Checked = True
        listForm.SalesCk.Checked = True
        listForm.findBox.Text = ""
        listForm.listPanel.Enabled = False
        listForm.totalPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.Listall.Enabled = False
        listForm.LoadingLabel.Visible = False


        ' If the list prefix is blank or starts with a zero character, it falls back to the order
        ' prefix; if that is empty too, both become "A". OrElse matters here, because Asc raises
        ' an error on an empty string and the Trim test runs first.
        If Trim(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then

            CompSetup0.ordprelist0 = CompSetup0.ordprefix0

        End If

        If Trim(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then

            CompSetup0.ordprelist0 = "A"
            CompSetup0.ordprefix0 = "A"

        End If
       
        listForm.bookBox.Text = CompSetup0.ordprelist0
        listForm.BookAllCk.Checked = False
        listForm.CurrentBkCk.Checked = False
        listForm.EnteredBkCk.Checked = True
        listForm.bookBox.Enabled = True

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Uses the same selection checks as LNotPaid_Click, then opens the account's last order in
    ''' ordTopForm.
    ''' </summary>
    Private Sub LastInvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastInvBut.Click

        custlist.Select()

        If custlist.Items.Count < 1 Then

            Beep()

            Exit Sub
        End If

        If custlist.FocusedItem Is Nothing Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation, )
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index

        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then

            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation, )

            Exit Sub

        End If

        custlistnum = custlistindex + 1

        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum = 0 Then

            custrecnum = 1

            Beep()

            Exit Sub

        End If

        'load in the custfile record from the exact record postion
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)

        ' lastinv0 is split into a one-character prefix and a number, so "A12" gives Pre "A" and
        ' InvNumber 12. Fewer than two characters means no order was stamped.
        If Len(Trim(custrec0.lastinv0)) < 2 Then
            MsgBox("No last Order Number was found!", MsgBoxStyle.Critical, " ")
            Exit Sub
        End If

        Pre = Mid(custrec0.lastinv0, 1, 1)
        InvNumber = Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1))

        ' The value placed in InvEndi is compared with InvNumber, and a number above it is
        ' rejected as not found.
        loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)

        If InvNumber > InvEndi Then

            MsgBox("Order Number was not found!", MsgBoxStyle.Critical, " ")
            Exit Sub
        End If

        loadOrder(Pre, InvNumber)

        invreturn = 2

        ordTopForm.Show()

        Me.Hide()


    End Sub

    Private Sub Label19_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Drawing is handed to panborder with this label and fixed colour arguments.
        panborder(sender, e, 225, 158, 47)


    End Sub

    ''' <summary>
    ''' Marks each supplier whose parts are at or below their reorder level, then lists the marked
    ''' accounts. Availability is stock minus back orders plus on order; stock 5, back order 2, on
    ''' order 0 and reorder 3 give 3 &lt;= 3, so the supplier is marked.
    ''' </summary>
    Private Sub needBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles needBut.Click

        partfilePanel.Visible = False
      
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True

        loadparts()

        Cursor = Cursors.WaitCursor

        ' All flags are cleared first, so marks left by an earlier search do not carry over.
        For I = 1 To custendi
            custaray0(I).pointYN0 = "0"
        Next

        For I = 1 To partarayENDI


            If Val(part0(I).Stock0) - Val(part0(I).backord0) + Val(part0(I).OnOrder0) <= Val(part0(I).ReOrderAt0) Then

                ' Only supplier accounts above 1 are marked, so part records with account 0 or 1
                ' never mark anyone.
                If Val(part0(I).SuppAct0) > 1 Then

                    custaray0((Val(part0(I).SuppAct0))).pointYN0 = "1"

                End If

            End If

        Next

        ' CUSTfindList 5 is the mode finddatasub uses to build the list from the pointYN0 flags
        ' set above.
        CUSTfindList = 5

        finddatasub()

        resetlistall()

        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True

        toplabel.Text = "SUPPLIERS WITH PART NEEDED FROM THEM"

        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Works like needBut_Click, but only parts with a nonzero back order count are considered.
    ''' </summary>
    Private Sub fBOrderBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fBOrderBut.Click

        partfilePanel.Visible = False

        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True

        loadparts()

        Cursor = Cursors.WaitCursor

        For I = 1 To custendi
            custaray0(I).pointYN0 = "0"
        Next

        For I = 1 To partarayENDI

            If Val(part0(I).backord0) <> 0 Then
                If Val(part0(I).Stock0) - Val(part0(I).backord0) + Val(part0(I).OnOrder0) <= Val(part0(I).ReOrderAt0) Then

                    If Val(part0(I).SuppAct0) > 1 Then

                        custaray0((Val(part0(I).SuppAct0))).pointYN0 = "1"

                    End If

                End If

            End If
        Next

        CUSTfindList = 5

        finddatasub()

        resetlistall()

        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True

        toplabel.Text = "SUPPLIERS WITH PARTS NEEDED FOR BACK ORDERS  "

        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' The file list is laid over the text box, and entries are selected one by one until one
    ''' matches the box text plus ".Pbf", ignoring case. If nothing matches, the last entry stays
    ''' selected.
    ''' </summary>
    Private Sub fileBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fileBox.Enter
       
        fileBox.Enabled = False

        FileListBox.Height = 228
        FileListBox.Width = 152

        FileListBox.Top = fileBox.Top
        FileListBox.Left = fileBox.Left

        FileListBox.Visible = True

        FileListBox.Refresh()

        For I = 0 To FileListBox.Items.Count - 1

            FileListBox.SetSelected(I, True)

            ' Only FileListBox.Text is compared, so the loop depends on SetSelected moving the
            ' current entry forward.
            If UCase(Trim(FileListBox.Text)) = UCase(Trim(fileBox.Text) & ".Pbf") Then Exit For

        Next

        FileListBox.Focus()
        Exit Sub

    End Sub

    Private Sub FileListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileListBox.KeyDown

        If e.KeyData = Keys.Enter Then
            FileListBox_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub FileListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox.DoubleClick

        ' Because of Resume Next, a failing statement is skipped and the handler carries on.
        On Error Resume Next

        If FileListBox.SelectedIndex > -1 And Trim(FileListBox.Text) <> "" Then

            Dim A As String = Trim(FileListBox.Text)

            ' The last four characters are removed as the extension, so "Stock.Pbf" becomes
            ' "Stock" before BCaseF.
            A = BCaseF(Mid(A, 1, Len(A) - 4))

            fileBox.Text = A
            CompSetup0.PartFileName0 = A


            ' The chosen name is saved to this computer's setup file before the parts are loaded.
            saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)

            loadparts()

            FileListBox.Visible = False
            fileBox.Enabled = True
            Exit Sub

        Else

            FileListBox.Visible = False
            fileBox.Enabled = True

            MsgBox("No File was selected")

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Loads the part file named in fileBox into the part array. Nothing happens when the box is
    ''' blank or the name equals the last one loaded.
    ''' </summary>
    Public Sub loadparts()

        On Error Resume Next

        FileListBox.Visible = False
        fileBox.Enabled = True

        If Trim(fileBox.Text) = "" Then

            Exit Sub

        End If


        Dim A As String = BCaseF(Trim(fileBox.Text))

        If FILENAME = A Then
            Exit Sub

        End If

        FILENAME = A

        Cursor = Cursors.WaitCursor

        LOADpartFile(FILENAME & ".Pbf", partarayENDI, partln)

        ' LOADpartFile handles its own errors and leaves a count of 0 when the load failed.
        If partarayENDI = 0 Then
            ' Clearing FILENAME after a failed load makes the next call retry the same name
            ' instead of treating it as loaded.
            FILENAME = ""
        End If

        Cursor = Cursors.Default

    End Sub
    Private Sub stockfindbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stockfindbut.Click

        ' The panel opens showing the part file name saved in the setup.
        fileBox.Text = Trim(CompSetup0.PartFileName0)

        partfilePanel.Top = 157
        partfilePanel.Left = 306
        partfilePanel.Visible = True
        findPanel.Visible = False

    End Sub

    Private Sub stockfingexitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stockfingexitbut.Click

        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        partfilePanel.Visible = False
    End Sub


    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back. SuppressKeyPress stops the key from
    ''' reaching the control, so the DatePicker does not change its value on these keys.
    ''' </summary>
    Private Sub jobbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles jobbox.KeyDown, Spare1Box.KeyDown, code1Box.KeyDown, STaxBox.KeyDown, DatePicker.KeyDown, refBox.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then

            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True

        End If

        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True

        End If

    End Sub

    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick
        Dim a As String = sender.text

        ' The number is dialed through the port and baud rate held in pinSetup0; the fax box is
        ' not wired to this handler.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), a)

    End Sub
End Class
