' Drives an order-list window: a setup panel collects filters (book letters, supplier, fill
' status, form type and search text), and OkListSetupBut loads matching order headers from each
' book's OrdTop.iv4 file into the shared IvAray0 array before calling resetlistall. Listall row
' index n is read back as IvAray0(n + 1), so the array is 1-based while the list is 0-based, and
' each handler here that reads a chosen order applies that offset. A chosen order can be opened
' with loadOrder and ordTopForm, copied to a free number in the current book with FindEmptyOrder
' and saveOrder, or expanded into line items with LOADinvlines for salesForm. Click handlers keep
' the groups of check boxes consistent, and enter handlers copy each control's Tag into helpbox.
' GetPdfMessage separately builds an HTML message body with HTMLProducer.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.IO
Imports RareFind.DigitalDocumentCreation
Imports Microsoft.Office.Interop


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the HTML in three parts: a borderless table holding a header image, a bordered 1/98/1
    ''' width table with a centred red bold notice that names Rub, and two small spaces followed by
    ''' a grey footer line.
    ''' </summary>
    Function GetPdfMessage() As String
        Dim html As New HTMLProducer.HTMLMake

        ' From here on, a runtime error skips the failing statement and execution carries on, so a
        ' failure yields partial HTML rather than an exception.
        On Error Resume Next

        html.StartTable()
        html.ColumnHeaderWidths(New Integer() {100, 0})
        html.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' HEAD0(0) is shared state, and each call overwrites its image name and size. lheadpic.jpg
        ' at 650x165 is used when it exists under NetPath, otherwise white.jpg at 360x10.
        HEAD0(0).textdata0 = "lheadpic.jpg" : HEAD0(0).width0 = "650" : HEAD0(0).height0 = "165"
        If Not System.IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
            HEAD0(0).textdata0 = "white.jpg" : HEAD0(0).width0 = "360" : HEAD0(0).height0 = "10"
        End If
        ' With an empty NetPath the image link is built from the current directory plus a
        ' backslash, for example CurDir "C:\App" gives "C:\App\lheadpic.jpg".
        If NetPath = "" Then
            html.TableHeaderCaptions(New String() {html.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            html.TableHeaderCaptions(New String() {html.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        html.EndTable()
        html.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        html.ColumnHeaderWidths(New Integer() {1, 98, 1})
        html.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})

        Dim strStatus As String = " "
        OrderStatus(strStatus)

        html.TableHeaderCaptions(New String() {"", (html.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your " & Rub & " is Attached as a PDF File", "Arial", 3, HTMLProducer.HTMLFontStyle.Strong)), ""})
        html.EndTable()

        ' FontSize is set to 1 before each WriteSpace, so the two gaps before the footer stay
        ' small.
        html.FontSize = 1
        html.WriteSpace()
        html.FontSize = 1
        html.WriteSpace()



        html.WriteLine(html.HTMLSpecialFontString("<font color=#c0c0c0> Copyright GarroNex Software 0855501234", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))

        Return html.HTML

    End Function


    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick
    End Sub


    ''' <summary>
    ''' A right click opens the focused order through showbut_Click only while listPanel is enabled,
    ''' and it is disabled while the setup panel is open. Every click restarts the one-shot Timer1
    ''' that fills the phone boxes.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If listPanel.Enabled Then showbut_Click(" ", e)
        End If
        Timer1.Enabled = True

    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("orlist.htm")
    End Sub

    ''' <summary>
    ''' The first test ends with Exit Sub, so with the setup panel visible Escape closes only that
    ''' panel and does not also reach texitbut_Click. KeyData must equal the key exactly, so Escape
    ''' or F1 with a modifier is ignored.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape And newIvListPanel.Visible Then ExitListSetupBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub

    ''' <summary>
    ''' rf is a shared flag: it is set to 1 when the pointer leaves the list and back to 0 when it
    ''' enters totalPanel or toplabel.
    ''' </summary>
    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub


    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub

    ''' <summary>
    ''' Gathers line items into plist0 by calling LOADinvlines once per order, which advances
    ''' saleslistendi. It then shows salesForm, even when the 99900 cap stopped loading early.
    ''' </summary>
    Private Sub salesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesbut.Click
        Listall.Select()

        saleslistendi = 0
        J = 0
        ' ReDim without Preserve clears any earlier sales lines and gives indexes 0 to 100000.
        ReDim plist0(100000)

        Dim i As Integer = 0
        If Listall.Items.Count = 0 Then
            MsgBox(" No Items In List! ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error") : Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to List Sales for Selected Items Only" & Chr(13) & _
           "Press NO to List Sales for All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Order was selected")
            ' 6 is MsgBoxResult.Yes. Any other answer, or a single selection, leaves CNT at 0 and
            ' takes the all-orders loop.
            If Not CNT = 6 Then CNT = 0
        End If
        LoadingLabel.Visible = True
        If CNT = 6 Then
            ' The shared J is the loop variable, and each selected row index maps to IvAray0(J +
            ' 1). The date argument is year, month and day joined in that order.
            For Each J In Listall.SelectedIndices
                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), InvNumber, _
                   IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)
                ' The cap is checked only after a whole order is loaded, so one order can push the
                ' count past 99900. This leaves 100 slots below the array bound for it.
                If saleslistendi > 99900 Then
                    LoadingLabel.Visible = False
                    MsgBox("More then 100000 items were found!  Please reduse the number of Orders to view. ", MsgBoxStyle.Information, "List Full")
                    Exit For
                End If
                i = i + 1
                If i = 100 Then
                    LoadingLabel.Text = " Loading Sales "
                    LoadingLabel.Refresh()
                    i = 0
                End If
            Next

        Else
            ' J starts at 0, so rows 1 to IvArayEndi are read. Setting J to IvArayEndi on overflow
            ' makes the following J + 1 end the loop.
            While J < IvArayEndi
                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), InvNumber, _
                    IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)
                If saleslistendi > 99900 Then
                    LoadingLabel.Visible = False
                    MsgBox("More then 100000 items were found!  Please reduse the number of Orders to view. ", MsgBoxStyle.Information, "List Full")
                    J = IvArayEndi
                End If
                J = J + 1
                i = i + 1
                If i = 100 Then
                    LoadingLabel.Text = " Loading Sales "
                    LoadingLabel.Refresh()
                    i = 0
                End If
            End While
        End If
        LoadingLabel.Visible = False
        salesForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' One handler serves many controls. sender is Object, so .tag is resolved late and each
    ''' control's Tag holds the text shown in helpbox.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesbut.Enter, printBut.Enter, OneActBut.Enter, showbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, Label2.MouseEnter, findBox.Enter, ExitListSetupBut.Enter, bookBox.Enter, AllActBut.Enter, OkAllBut.Enter, Ok20But.Enter, OkTopBut.Enter, copyIvBut.Enter, newIvBut.Enter

        helpbox.Text = sender.tag
    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Checking FormAllCk checks both form types, while unchecking it leaves IvCk and LaybuyCk as
    ''' they are.
    ''' </summary>
    Private Sub FormAllCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormAllCk.CheckedChanged
        If FormAllCk.CheckState = CheckState.Checked Then IvCk.CheckState = CheckState.Checked : LaybuyCk.CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' Clicking PayAllCk always leaves it checked along with both NotPaidCk and PaidCk. NotPaidCk
    ''' and PaidCk each clear the other two, so the three act as one choice.
    ''' </summary>
    Private Sub PayAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.Click
        PayAllCk.CheckState = CheckState.Checked : NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Checked
    End Sub

    Private Sub PayAllCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayAllCk.CheckedChanged
        If PayAllCk.CheckState = CheckState.Checked Then
            NotPaidCk.CheckState = CheckState.Checked
            PaidCk.CheckState = CheckState.Checked
            Exit Sub
        End If
    End Sub


    Private Sub NotPaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotPaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Unchecked
    End Sub

    Private Sub PaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Unchecked
        PaidCk.CheckState = CheckState.Checked
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormAllCk.CheckState = CheckState.Unchecked
        IvCk.Enabled = True
        LaybuyCk.Enabled = True
    End Sub


    ''' <summary>
    ''' When SalesCk is checked, salesCombo is locked and OkListSetupBut uses filterSales 0.
    ''' Otherwise it uses the combo's SelectedIndex + 1, so index 0 becomes 1.
    ''' </summary>
    Private Sub SalesCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalesCk.CheckedChanged
        If SalesCk.Checked Then
            salesCombo.Enabled = False : Exit Sub
        End If
        salesCombo.Enabled = True
    End Sub



    Private Sub salesTrigerlabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SalesCk.CheckState = CheckState.Unchecked
        salesCombo.Enabled = True
    End Sub

    ''' <summary>
    ''' Unchecks BookAllCk and unlocks bookBox so book letters can be typed.
    ''' </summary>
    Private Sub bookTrigerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookTrigerLabel.Click
        BookAllCk.CheckState = CheckState.Unchecked
        bookBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds the order list from scratch: IvAray0 is redimmed to 50000 and IvArayEndi reset to
    ''' 0, then LOADInvListFile appends from IvArayEndi for each book. bot1 and bot2 are passed
    ''' through unchanged: (0,0) from OkTopBut, (1,0) from Ok20But and (1,1) from OkAllBut.
    ''' </summary>
    Private Sub OkListSetupBut(ByVal bot1 As Integer, ByVal bot2 As Integer)
        Dim filterPay As Integer
        Dim filterSales As Integer
        Dim PrintStatusF As String
        Dim fch As FileInfo
        Dim i As Integer
        Dim tmpbook As String
        Dim Book As String

        LoadingLabel.Visible = True
        newIvListPanel.Visible = False
        Refresh()
        Cursor = Cursors.WaitCursor

        IvArayEndi = 0
        ReDim IvAray0(50000)
        If SalesCk.Checked Then filterSales = 0 Else filterSales = salesCombo.SelectedIndex + 1
        If PayAllCk.Checked Then
            filterPay = 0
        Else
            ' toptext already holds the supplier caption set when the panel was opened, and these
            ' add to it. If both boxes are checked without PayAllCk, the later line wins and
            ' filterPay is 2.
            If NotPaidCk.Checked Then toptext = toptext & " Not Filled " : filterPay = 1
            If PaidCk.Checked Then toptext = toptext & " Filled " : filterPay = 2
        End If
        If FormAllCk.Checked = True Then
            PrintStatusF = "0"
        Else
            ' LaybuyCk is tested last, so it overrides IvCk. If neither box is checked and
            ' FormAllCk is clear, PrintStatusF is never assigned and stays Nothing.
            If IvCk.CheckState = CheckState.Checked Then PrintStatusF = "1"
            If LaybuyCk.CheckState = CheckState.Checked Then PrintStatusF = "2"
        End If
        FindText = UCase(Trim(findBox.Text))
        If FindText <> "" Then toptext = toptext & "With " & BCaseF(FindText)
        totalPanel.Enabled = True : toppanel.Enabled = True : Listall.Enabled = True
        ' All list totals and subtotals are zeroed so the new list does not carry figures from the
        ' previous one.
        listtot = 0 : listpaid = 0 : listNPaid = 0 : sublisttot = 0 : sublistpaid = 0 : sublistNPaid = 0
        Book = UCase(Trim(bookBox.Text))
        ' Each character of bookBox names one book file, so "AB" probes AOrdTop.iv4 then
        ' BOrdTop.iv4 under NetPath. A missing file is skipped without a message.
        For i = 1 To Len(Book)
            tmpbook = Mid(Book, i, 1)
            fch = New FileInfo(NetPath & tmpbook & "OrdTop.iv4")
            If fch.Exists Then
                fch = Nothing
                LOADInvListFile(tmpbook, IvArayEndi, FindText, filterSales, filterPay, PrintStatusF, _
                custrecnum, bot1, bot2, 0)
                ' The warning does not stop the loop, so the remaining books are still loaded.
                If IvArayEndi > 49997 Then MsgBox("More then 50,000 Orders were found try redusing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")
            Else
                fch = Nothing
            End If
        Next

        ' countLabel shows IvArayEndi, the number of orders loaded.
        toplabel.Text = toptext : countLabel.Text = IvArayEndi.ToString
        Call resetlistall()
        listPanel.Enabled = True
        LoadingLabel.Visible = False
        Cursor = Cursors.Default

    End Sub

    Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click
        Call OkListSetupBut(0, 0)
    End Sub

    Private Sub Ok20But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok20But.Click
        Call OkListSetupBut(1, 0)
    End Sub

    Private Sub OkAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkAllBut.Click
        Call OkListSetupBut(1, 1)
    End Sub

    ''' <summary>
    ''' Closes the setup panel and re-enables the list controls disabled when it was opened. IvAray0
    ''' is untouched, so the previous list stays.
    ''' </summary>
    Private Sub ExitListSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitListSetupBut.Click
        LoadingLabel.Visible = False
        newIvListPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
    End Sub

    ''' <summary>
    ''' custrecnum 0 stands for all suppliers here. Opening the panel disables listPanel, which also
    ''' blocks right-click opening.
    ''' </summary>
    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click

        custrecnum = 0
        FindTopLabel.Text = "List Orders For All Suppliers"
        toptext = "Orders For All Suppliers"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.Text = ""
    End Sub

    ''' <summary>
    ''' custlisttype 3 is set before custForm is shown modally, and custrecnum is read after it
    ''' closes. A value of 0 leaves the setup panel closed.
    ''' </summary>
    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        custlisttype = 3
        custForm.ShowDialog()
        Me.BringToFront()
        If custrecnum = 0 Then Exit Sub
        FindTopLabel.Text = "List Orders For " & Trim(custaray0(custrecnum).name0)
        toptext = "Orders For " & Trim(custaray0(custrecnum).name0)
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.Text = ""
    End Sub

    ''' <summary>
    ''' custrecnum 1 is used for cash accounts. Unlike the other openers, this also disables
    ''' totalPanel and Listall.
    ''' </summary>
    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        custrecnum = 1
        FindTopLabel.Text = "List Orders For Cash Accounts"
        toptext = "Orders For Cash Accounts"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        totalPanel.Enabled = False
        toppanel.Enabled = False
        Listall.Enabled = False
        findBox.Text = ""
    End Sub

    ''' <summary>
    ''' CurrentBkCk, BookAllCk and EnteredBkCk act as one choice. This one loads the current book
    ''' prefix into bookBox and locks it.
    ''' </summary>
    Private Sub CurrentBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentBkCk.Click
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        bookBox.Text = CompSetup0.ordprefix0
        bookBox.Enabled = False
    End Sub

    ''' <summary>
    ''' 26 letters plus "0", each probed as its own book file by OkListSetupBut.
    ''' </summary>
    Private Sub BookAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookAllCk.Click
        BookAllCk.Checked = True
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0"
        bookBox.Enabled = False

    End Sub

    ''' <summary>
    ''' An empty saved book list, or one starting with Chr(0), falls back to the current prefix. If
    ''' that is also empty, both are set to "A".
    ''' </summary>
    Private Sub EnteredBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnteredBkCk.Click
        If Trim(CompSetup0.ordprelist0) = "" Or Asc(CompSetup0.ordprelist0) = 0 Then CompSetup0.ordprelist0 = CompSetup0.ordprefix0
        If Trim(CompSetup0.ordprelist0) = "" Or Asc(CompSetup0.ordprelist0) = 0 Then CompSetup0.ordprelist0 = "A" : CompSetup0.ordprefix0 = "A"
        bookBox.Text = CompSetup0.ordprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = True
        bookBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Timer1 is one-shot: it disables itself and runs after the click or key event has finished.
    ''' It then reads the focused row and shows that order's mobile and phone numbers.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If IvArayEndi > 0 Then
            listallindex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(IvAray0(listallindex + 1).MOB0)
            PHBox.Text = Trim(IvAray0(listallindex + 1).ph0)
        End If

    End Sub

    Private Sub Listall_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Exactly one row must be selected, and it must be the focused one, because the order opened
    ''' is taken from FocusedItem and not from SelectedIndices.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click
        Call Listall.Select()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        If Listall.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        If Listall.SelectedIndices.Count > 1 Then MsgBox("More then one Order was Highlighted please reselect!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        If Not Listall.FocusedItem.Selected Then MsgBox("The Last Order clicked was not Highlighted with focus." & Chr(13) & _
        "Please Click and Highlight the Last Order Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0
        loadOrder(Pre, InvNumber)
        ' invreturn is set to 1 before ordTopForm is shown and this form hidden.
        invreturn = 1
        ordTopForm.Show()
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Return or Down moves to the next tab-stop control, and Up moves to the previous one,
    ''' wrapping at the ends. The key is suppressed so the text box does not also act on it.
    ''' </summary>
    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown, bookBox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub findBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBox.Leave
        ' Only entries longer than one character after trimming are added to the autocomplete
        ' list.
        If (Len(Trim(findBox.Text))) > 1 Then findBox.AutoCompleteCustomSource.Add(findBox.Text)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
           Handles UserLabel.Paint, orderLabel.Paint, jobLabel.Paint, Label4.Paint, Label12.Paint
        ' Draws a border in RGB 155,172,220 around each control listed in Handles.
        Call panborder(sender, e, 155, 172, 220)
    End Sub

    Private Sub newIvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newIvBut.Click
        Call Listall.Select()
        ordform.addbut_Click(sender, e)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Copies the selected order into the current book (CompSetup0.ordprefix0), whatever book it
    ''' came from. Unlike showbut, it takes SelectedIndices(0) and does not require focus.
    ''' </summary>
    Private Sub copyIvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyIvBut.Click
        Call Listall.Select()
        Pre = CompSetup0.ordprefix0
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        If Listall.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        If Listall.SelectedIndices.Count > 1 Then MsgBox("More then one Order was Highlighted please reselect!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Order list ") : Exit Sub
        listallindex = Listall.SelectedIndices(0)
        listallnum = listallindex + 1
        Dim OldIvNumber As Integer = Val(IvAray0(listallnum).recordnum0)
        Dim OldPre As String = IvAray0(listallnum).IPre0
        ' The source order is loaded first so IvTopRec0 holds its header for the edits below, and
        ' saveOrder then writes it under the new Pre and InvNumber.
        loadOrder(OldPre, OldIvNumber)
        FindEmptyOrder(Pre & "OrdTop.iv4", 0, InvNumber, IvTopLn)
        ' An InvNumber of 0 after FindEmptyOrder means the book has no free order, and nothing is
        ' saved.
        If InvNumber = 0 Then MsgBox("Order max size is set to " & AllSetup0.OrdPerBook0 & Chr(13) & "And Order book " & Pre & " is Full!" & Chr(13) & "Please change Book Prefix first.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly) : Exit Sub

        ' These header fields are overwritten after the source order is loaded, so the copy is
        ' saved as a new order (P becomes N, C becomes R) dated today with its e-mail and print
        ' flags cleared. crdate joins year, month and day in that order.
        If IvTopRec0.Stat0 = "P" Then IvTopRec0.Stat0 = "N" Else If IvTopRec0.Stat0 = "C" Then IvTopRec0.Stat0 = "R"
        IvTopRec0.Page2recnum0 = "0" : IvTopRec0.IPre0 = Pre : IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0 : IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0 : IvTopRec0.sentEmail0 = "0" : IvTopRec0.printStat0 = "0"
        saveOrder(Pre, InvNumber)
        ' newinvtag and invreturn are both set to 1 before ordTopForm opens the new copy.
        newinvtag = 1
        invreturn = 1
        ordTopForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same Tag-to-helpbox pattern, triggered on mouse enter for the filter controls of the setup
    ''' panel.
    ''' </summary>
    Private Sub PayAllCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, PayAllCk.MouseEnter, FormAllCk.MouseEnter, PaidCk.MouseEnter, NotPaidCk.MouseEnter, BookAllCk.MouseEnter, SalesCk.MouseEnter, EnteredBkCk.MouseEnter, CurrentBkCk.MouseEnter, LaybuyCk.MouseEnter, IvCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
End Class
