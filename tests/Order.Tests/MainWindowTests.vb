Imports System.IO

''' <summary>Steps of the main window and supplier jobs, done through the program's own buttons.</summary>
Friend Module Jobs
    ''' <summary>Clicks a control found on the UI thread (My.Forms is per thread).</summary>
    Public Sub Press(ByVal find As Func(Of Control))
        ' find runs inside Run, so the form lookup happens on the UI thread, where the program's
        ' forms belong; the click follows on the same thread.
        Run(Sub() PressNow(find()))
    End Sub

    Public Sub PressNow(ByVal c As Control)
        ' The protected OnClick is called by reflection, which raises Click as a user click would.
        ' This works on any Control, including the PictureBox pressed later, not only on buttons.
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the utilform input panel with text, message boxes with msg.</summary>
    Public Sub AnswerInput(ByVal text As String, Optional ByVal msg As DialogResult = DialogResult.Yes)
        ' The Tag marks the panel as being answered until the okBut click returns. The load-old
        ' test's watchdog looks for the same mark.
        Answer = Function(f)
                     If f Is Forms.utilform Then
                         f.Tag = "answered"
                         Forms.utilform.TextBox.Text = text
                         PressNow(Forms.utilform.okBut)
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     ' Every window other than utilform, such as a confirmation box, gets msg, so
                     ' a test can answer the program's question with Yes or No.
                     Return msg
                 End Function
    End Sub

    ''' <summary>Adds a supplier on the open supplier list with custInputForm.</summary>
    Public Sub AddSupplier(ByVal name As String, ByVal city As String, Optional ByVal memo As String = "")
        Answer = Function(f)
                     If f Is Forms.custInputForm Then
                         ' its VisibleChanged lets timers run before it fills the boxes
                         If Forms.custInputForm.topLabel.Text = "" Then Return Nothing
                         f.Tag = "answered"
                         Forms.custInputForm.namebox.Text = name
                         Forms.custInputForm.citybox1.Text = city
                         Forms.custInputForm.memoBox.Text = memo
                         ' MemoCk is ticked exactly when a memo is given; an empty memo leaves it
                         ' clear.
                         Forms.custInputForm.MemoCk.Checked = memo <> ""
                         PressNow(Forms.custInputForm.okbut)
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        ' topLabel is cleared before the add, so the check above skips the form until the program
        ' sets the label again. A label left over from an earlier add would otherwise pass.
        Run(Sub() Forms.custInputForm.topLabel.Text = "")
        Press(Function() Forms.custForm.addbut)
    End Sub

    ''' <summary>Highlights row i of the supplier list as a click would.</summary>
    Public Sub PickRow(ByVal i As Integer)
        Run(Sub()
                Dim l = Forms.custForm.custlist
                ' SelectedIndices is cleared so only one row ends up selected. The row is focused
                ' before it is selected, as with a mouse click.
                l.SelectedIndices.Clear()
                l.Items(i).Focused = True
                l.Items(i).Selected = True
            End Sub)
    End Sub

    ''' <summary>A new start with suppliers added from the main window's supplier list.</summary>
    Public Function StartWithSuppliers(ByVal ParamArray names() As String) As String
        Dim dir = NewDataFolder()
        StartProgram()
        ' ordform's add button opens the supplier list; each AddSupplier then presses custForm's
        ' add button on it.
        Press(Function() Forms.ordform.addbut)
        For Each n In names
            ' Each city is made from the name, e.g. "City of Zeta Pipes".
            AddSupplier(n, "City of " & n)
        Next
        ' Answer is cleared so later windows are not handled by the supplier-adding script.
        Answer = Nothing
        Return dir
    End Function

    ''' <summary>Makes a new order for list row i in the shown book, then returns to ordform.</summary>
    Public Sub NewOrder(ByVal row As Integer)
        ' The supplier list is opened only when it is hidden, so repeated calls reuse the open
        ' list.
        If Not Run(Function() Forms.custForm.Visible) Then Press(Function() Forms.ordform.addbut)
        PickRow(row)
        ' Select and then Order make the order for the picked row, in the book shown at the time.
        Press(Function() Forms.custForm.Selectbut)
        Press(Function() Forms.custForm.OrderBut)
        BackToMain()
    End Sub

    Public Sub BackToMain()
        Run(Sub()
                ' Both order and supplier windows are hidden and ordform is shown, so the next
                ' press starts from the main window.
                Forms.ordTopForm.Hide()
                Forms.custForm.Hide()
                Forms.ordform.Show()
            End Sub)
    End Sub

    ''' <summary>The name and status of an order as the file holds it.</summary>
    Public Function OrderOnFile(ByVal book As String, ByVal num As Integer) As String
        Return Run(Function()
                       ' loadOrder replaces the shared IvTopRec0, so calling this changes what the
                       ' program holds as the loaded order.
                       loadOrder(book, num)
                       ' The name is trimmed because the record field has a fixed width; a new
                       ' order gives e.g. "Zeta Pipes/N".
                       Return Trim(IvTopRec0.name0) & "/" & IvTopRec0.Stat0
                   End Function)
    End Function
End Module

''' <summary>
''' Each test starts from a new data folder and a started program; most build their orders with
''' TwoBooks.
''' </summary>
Public Class MainWindowTests

    ' Three suppliers; orders A1 (Alpha), A2 (Mid) and B1 (Zeta) made from the supplier list.
    Private Sub TwoBooks()
        ' The suppliers are added out of name order. The mapping in the comment above, row 0 to
        ' Alpha and row 2 to Zeta, means the list shows them sorted by name.
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts", "Mid Tools")
        NewOrder(0)
        NewOrder(1)
        ' bookDnBut changes the shown book from A to B, so NewOrder(2) makes B1. BookUpbut returns
        ' to A before each test goes on.
        Press(Function() Forms.ordform.bookDnBut)
        NewOrder(2)
        Press(Function() Forms.ordform.BookUpbut)
    End Sub

    <Fact>
    Public Sub NewOrderFromTheSupplierListIsSavedAndOpened()
        Dim dir = StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        Press(Function() Forms.ordform.addbut)
        PickRow(1)
        Press(Function() Forms.custForm.Selectbut)
        ' The job is typed between Select and Order, so the new order's header takes it.
        Run(Sub() Forms.custForm.jobbox.Text = "JOB7")
        Press(Function() Forms.custForm.OrderBut)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        ' Pre and InvNumber are the book and number of the order now loaded.
        Assert.Equal("A", Pre)
        Assert.Equal(1, InvNumber)
        Assert.Equal("Zeta Pipes/N", OrderOnFile("A", 1))
        Assert.Equal("JOB7", Trim(IvTopRec0.job0))
        ' The supplier record keeps its last order as book and number, here "A1".
        Assert.Equal("A1", Trim(custrec0.lastinv0))
    End Sub

    <Fact>
    Public Sub LoadOldOrderByBookAndNumber()
        TwoBooks()
        ' typed on the keyboard and Enter, as a user does
        Answer = Function(f)
                     If f IsNot Forms.utilform Then Return DialogResult.OK
                     f.Tag = "answered"
                     ' The keys come from a separate shell process half a second later, so they
                     ' arrive once the dialog is up. The answer returns without closing the dialog
                     ' and leaves Enter to do it.
                     Process.Start("sh", "-c ""sleep 0.5; xdotool type --delay 50 B1; xdotool key Return""")
                     Return Nothing
                 End Function
        ' should the dialog stay open after Enter, end it so the test fails rather than hangs
        Dim stuck = False
        ' Eight seconds on, the continuation checks on the UI thread whether utilform still
        ' carries the mark. If so, it cancels the dialog so Press returns and the assert below
        ' fails.
        Threading.Tasks.Task.Delay(8000).ContinueWith(Sub(x) Run(Sub()
                                                                    stuck = Forms.utilform.Tag Is "answered"
                                                                    If stuck Then Forms.utilform.DialogResult = DialogResult.Cancel
                                                                End Sub))
        Press(Function() Forms.ordform.loadoldBut)
        ' The mark is cleared once Press has returned, so a watchdog firing later finds nothing to
        ' cancel.
        Run(Sub() Forms.utilform.Tag = Nothing)
        Assert.False(stuck)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        ' Book, number and name are joined into one string, so a failure shows all three.
        Assert.Equal("B1 Zeta Pipes", Pre & InvNumber & " " & Trim(IvTopRec0.name0))
        BackToMain()
        ' a number past the end of the book opens nothing
        AnswerInput("A9")
        Press(Function() Forms.ordform.loadoldBut)
        Assert.False(Run(Function() Forms.ordTopForm.Visible))
        ' Pre is still "A" after the failed load.
        Assert.Equal("A", Pre)
    End Sub

    <Fact>
    Public Sub CopyAnOrderIntoTheShownBook()
        TwoBooks()
        ' Copying B1 while book A is shown makes A3, the next number after A1 and A2, with B1's
        ' supplier.
        AnswerInput("B1")
        Press(Function() Forms.ordform.copyBut)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal("A3", Pre & InvNumber)
        Assert.Equal("Zeta Pipes/N", OrderOnFile("A", 3))
        BackToMain()
        ' Q1 is not an existing order. InvEndi staying at 3 shows that no order was added to A.
        AnswerInput("Q1")
        Press(Function() Forms.ordform.copyBut)
        Assert.False(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal(3, Run(Function() InvEndi))
    End Sub

    <Fact>
    Public Sub LoadTheLastOrderWorkedOnAndTheLastOfTheBook()
        TwoBooks()
        ' The last-order button opens the order named in LastEditOrdNum0.
        CompSetup0.LastEditOrdNum0 = "B1"
        Press(Function() Forms.ordform.lastinvbut)
        Assert.Equal("B1 Zeta Pipes", Pre & InvNumber & " " & Trim(IvTopRec0.name0))
        BackToMain()
        ' PictureBox1 opens the last order of the shown book, which is A2 for book A.
        Press(Function() Forms.ordform.PictureBox1)
        Assert.Equal("A2 Mid Tools", Pre & InvNumber & " " & Trim(IvTopRec0.name0))
        BackToMain()
        ' C1 is not an existing order, so nothing opens.
        CompSetup0.LastEditOrdNum0 = "C1"
        Press(Function() Forms.ordform.lastinvbut)
        Assert.False(Run(Function() Forms.ordTopForm.Visible))
    End Sub

    <Fact>
    Public Sub ChangeBookWithTheButtonsAndByTyping()
        TwoBooks()
        Press(Function() Forms.ordform.bookDnBut)
        Assert.Equal("B", Run(Function() Forms.ordform.PreBox.Text))
        ' loadedLabel shows the number of orders in the book between spaces; book B has 1.
        Assert.Contains(" 1 ", Run(Function() Forms.ordform.loadedLabel.Text))
        Run(Sub()
                Forms.ordform.PreBox.Text = "C"
                ' The private KeyUp handler is called by reflection as a typed C would call it,
                ' since setting Text alone raises no KeyUp. Book C is empty, so the count is 0.
                Forms.ordform.GetType().GetMethod("PreBox_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.ordform, {Nothing, New KeyEventArgs(Keys.C)})
            End Sub)
        Assert.Contains(" 0 ", Run(Function() Forms.ordform.loadedLabel.Text))
        Press(Function() Forms.ordform.BookUpbut)
        ' Two steps up from C pass through B and reach A, which has 2 orders.
        Press(Function() Forms.ordform.BookUpbut)
        Assert.Equal("A", Run(Function() Forms.ordform.PreBox.Text))
        Assert.Contains(" 2 ", Run(Function() Forms.ordform.loadedLabel.Text))
        ' the choice is kept in this computer's setup file
        Run(Sub()
                CompSetup0.ordprefix0 = "X"
                ' ordprefix0 is set to X and then reloaded from computer 1's setup file. Getting
                ' "A" back shows that the book change was written to that file.
                loadone("OrdSetup1.fil", 0, 1, 7, compsetupln)
            End Sub)
        Assert.Equal("A", CompSetup0.ordprefix0)
    End Sub

    <Fact>
    Public Sub BookButtonsStepRoundTheRing()
        NewDataFolder()
        StartProgram()
        ' start, one down, one up
        For Each c As String In {"9A8", "Z0Y", "AB9", "01Z", "#AA"}
            ' Reading "9A8": from 9, down gives A and up gives 8. The rows show down stepping
            ' through digits and then letters (9 to A, A to B, Z to 0, 0 to 1), with up going the
            ' other way; from "#", both buttons give A.
            CompSetup0.ordprefix0 = Mid(c, 1, 1)
            Press(Function() Forms.ordform.bookDnBut)
            Assert.Equal(Mid(c, 2, 1), CompSetup0.ordprefix0)
            CompSetup0.ordprefix0 = Mid(c, 1, 1)
            Press(Function() Forms.ordform.BookUpbut)
            Assert.Equal(Mid(c, 3, 1), CompSetup0.ordprefix0)
        Next
    End Sub

    <Fact>
    Public Sub DeleteAnOrderFromTheMainWindow()
        TwoBooks()
        ' No to the confirmation leaves A2 as it was; Yes deletes it.
        AnswerInput("A2", DialogResult.No)
        Press(Function() Forms.ordform.DelLastInvbut)
        Assert.Equal("Mid Tools/N", OrderOnFile("A", 2))
        AnswerInput("A2", DialogResult.Yes)
        Press(Function() Forms.ordform.DelLastInvbut)
        ' A deleted order keeps its record, with name "* DELETED *" and status P; A1 and the shown
        ' book are untouched.
        Assert.Equal("* DELETED */P", OrderOnFile("A", 2))
        Assert.Equal("Alpha Bolts/N", OrderOnFile("A", 1))
        Assert.Equal("A", Pre)
        ' the list's Delete takes the selected order, not another row a ctrl-click left focused
        Click(Run(Function() Forms.ordform.listallbut))
        Click(Run(Function() Forms.listForm.AllActBut))
        Click(Run(Function() Forms.listForm.BookAllCk))
        Click(Run(Function() Forms.listForm.OkTopBut))
        Run(Sub()
                Dim l = Forms.listForm.Listall
                ' List rows start at 0 and IvAray0 entries at 1, so row r shows IvAray0(r + 1);
                ' this finds A1's row.
                Dim a1 = Enumerable.Range(0, l.Items.Count).First(Function(r) IvAray0(r + 1).IPre0 = "A" AndAlso Val(IvAray0(r + 1).recordnum0) = 1)
                l.SelectedIndices.Clear()
                ' Another row gets the focus: row 1 if A1 is row 0, otherwise row 0. So the
                ' focused row is never the selected one.
                l.Items(If(a1 = 0, 1, 0)).Focused = True
                l.Items(a1).Selected = True
            End Sub)
        ' Only the window titled "DELETE ORDER" gets Yes; every other window gets No.
        Answer = Function(f) If(f.Text = "DELETE ORDER", DialogResult.Yes, DialogResult.No)
        Click(Run(Function() Forms.listForm.delInvBut))
        Assert.Equal("* DELETED */P", OrderOnFile("A", 1))
        ' B1 is still on file, so only the selected row's order was deleted.
        Assert.Equal("Zeta Pipes/N", OrderOnFile("B", 1))
    End Sub

    <Fact>
    Public Sub SetupPanelsSaveAndLoadTheLastSavedSettings()
        Dim dir = NewDataFolder()
        StartProgram()
        Press(Function() Forms.ordform.setupBut)
        Run(Sub()
                Forms.ordform.noteBox1.Text = "Deliver by 9am"
                Forms.ordform.TotInvBox.Text = "50"
            End Sub)
        Press(Function() Forms.ordform.invSetupBut)
        Run(Sub()
                Forms.ordform.InvFormBox.Text = "2"
                Forms.ordform.boxsChk.Checked = True
            End Sub)
        ' mainbut leaves the setup panels. The reads below check what reached the files.
        Press(Function() Forms.ordform.mainbut)
        Assert.True(Run(Function() Forms.ordform.mainpanel.Visible))
        ' read back from the files as the next start does
        Run(Sub()
                loadone("OrdSetup.fil", 0, 1, 7, compsetupln)
                loadone("AllSetup.fil", 0, 1, 6, 1024)
            End Sub)
        ' The expected value joins the note, the layout "2", the ticked box as "1" and orders per
        ' book as "1000".
        Assert.Equal("Deliver by 9am|2|1|1000", Trim(CompSetup0.ordnote10) & "|" & Trim(CompSetup0.ordLayout0) & "|" & CompSetup0.OprintBox0 & "|" & Trim(AllSetup0.OrdPerBook0))
        Press(Function() Forms.ordform.setupBut)
        Run(Sub() Forms.ordform.noteBox1.Text = "unsaved")
        ' Cancel keeps the unsaved text in the box; OK then brings back the saved note.
        Answer = Function(f) DialogResult.Cancel
        Press(Function() Forms.ordform.loadLastBut)
        Assert.Equal("unsaved", Run(Function() Forms.ordform.noteBox1.Text))
        Answer = Function(f) DialogResult.OK
        Press(Function() Forms.ordform.loadLastBut)
        Assert.Equal("Deliver by 9am", Run(Function() Forms.ordform.noteBox1.Text))
    End Sub

    <Fact>
    Public Sub TotalsOfABookRangeAndPrinted()
        TwoBooks()
        Run(Sub()
                ' A1 gets 110 with tax 10 and A2 gets 220 with tax 20, so book A totals 330 with
                ' tax 30.
                For n = 1 To 2
                    loadOrder("A", n)
                    IvTopRec0.invTotal0 = (n * 110).ToString
                    IvTopRec0.invtaxtot0 = (n * 10).ToString
                    saveOrder("A", n)
                Next
            End Sub)
        Press(Function() Forms.ordform.totalBut)
        Run(Sub() Forms.ordform.noDateOpt.Checked = True)
        Press(Function() Forms.ordform.listBut)
        ' Format "c" uses the current culture, so expected and shown amounts match on any locale.
        Assert.Equal(Format(330, "c") & " " & Format(30, "c"), Run(Function() Forms.ordform.InvTotLabel.Text & " " & Forms.ordform.TaxTotLabel.Text))
        ' From number 2, only A2 is counted, which gives 220.
        Run(Sub() Forms.ordform.FromNumBox.Text = "2")
        Press(Function() Forms.ordform.listBut)
        Assert.Equal(Format(220, "c"), Run(Function() Forms.ordform.InvTotLabel.Text))
        ' a book with no orders is refused and the shown book put back
        Answer = Nothing
        Run(Sub() Forms.ordform.PreToTotBox.Text = "Q")
        ' Pump lets the change to the book box be handled before the checks: the message is
        ' recorded and the box is set back to A.
        Pump()
        Assert.Contains(Seen, Function(s) s.Contains("Book not found"))
        Assert.Equal("A", Run(Function() Forms.ordform.PreToTotBox.Text))
        ' The time before printing is passed to PrintedText along with the title looked for.
        Dim before = Now
        Answer = Function(f)
                     If f Is Forms.utilform Then
                         f.Tag = "answered"
                         PressNow(Forms.utilform.Printbut)
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        Press(Function() Forms.ordform.printBut)
        Assert.Contains("Order Totals", PrintedText(before, "Order Totals"))
    End Sub

    <Fact>
    Public Sub TaxYearAndDateRules()
        NewDataFolder()
        Run(Sub() loaddate())
        Assert.Matches("^\d\d$", dateday0)
        Assert.Equal(Format(Now, "MM-yyyy"), todayDate0)
        ' With today 2024-03-05, this is 2024 * 360 + 3 * 30 + 5 = 728735.
        Assert.Equal(Now.Year * 360 + Now.Month * 30 + Now.Day, todaynumber)
        ' start month, last month, month, year, tax year
        For Each t As Integer() In New Integer()() {New Integer() {7, 6, 7, 2024, 2025}, New Integer() {7, 6, 6, 2024, 2024}, New Integer() {1, 12, 12, 2024, 2024}, New Integer() {0, 6, 8, 2024, 2025}, New Integer() {13, 6, 8, 2024, 2025}, New Integer() {4, 3, 4, 2024, 2025}}
            AllSetup0.startmonth0 = t(0).ToString
            datemonth0 = Format(t(2), "00")
            dateyear0 = t(3).ToString
            TaxYearSet()
            Assert.Equal(t(1), lastmonth)
            Assert.Equal(t(4).ToString, taxyear)
            ' For each row, taxYearF turns month and year into the tax year, and YearF turns month
            ' and tax year back into the year.
            Assert.Equal(t(4), taxYearF(t(2), t(3)))
            Assert.Equal(t(3), YearF(t(2), t(4)))
        Next
        ' This runs after the loop, so start month 4 and tax year 2025 from the last row are still
        ' set when 0 is passed.
        Assert.Equal(2024, YearF(9, 0))
    End Sub
End Class
