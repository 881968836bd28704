Imports System.IO

''' <summary>The order screen (ordTopForm), reached as a user reaches it from ordform.</summary>
Public Class OrderScreenTests
    ' Controls are taken on the UI thread (Run): the program's default forms are per thread.

    ' A supplier record written as the supplier file holds it.
    Private Sub WriteSupplier(ByVal rec As Integer, ByVal name As String)
        ' Supplier fields are cleared first so nothing from an earlier record carries over, then
        ' numbered from rec; supplier 2 gets "2 Bolt Street" and "08 5550 0002", so each supplier
        ' differs.
        Run(Sub()
                ordModule.ClearcustRecord()
                ordModule.custrec0.custnum0 = rec.ToString
                ordModule.custrec0.name0 = name
                ordModule.custrec0.add0 = rec & " Bolt Street"
                ordModule.custrec0.ph0 = "08 5550 000" & rec
                ' The record is written at position rec, the same number put in custnum0, which is
                ' the value PickSupplier later matches.
                rwmod.saveone("SNamedata.bw1", 0, rec, 10, ordModule.custln)
            End Sub)
    End Sub

    ' A one-part stock file Stock.Pbf.
    Private Sub WriteStock()
        Run(Sub()
                ' A new Partrec replaces the shared record so no field from earlier work is saved
                ' with BOLT10.
                ordModule.partrec0 = New ordModule.Partrec
                ordModule.partrec0.partnum0 = "BOLT10"
                ordModule.partrec0.partname0 = "Hex bolt 10mm"
                ordModule.partrec0.buy0 = "2.50"
                ordModule.partrec0.cost0 = "2.50"
                ordModule.partrec0.tax0 = "10"
                ordModule.partrec0.Retail0 = "5.00"
                ordModule.partrec0.wholeSale0 = "5.00"
                ordModule.partrec0.Bulk0 = "5.00"
                ordModule.partrec0.Trade0 = "5.00"
                ordModule.partrec0.bin0 = "B7"
                ' Stock 4 and on order 0 are the base the fill test checks: 4 plus the 5 filled
                ' gives 9.
                ordModule.partrec0.Stock0 = "4"
                ordModule.partrec0.OnOrder0 = "0"
                rwmod.saveone("Stock.Pbf", 0, 1, 1, ordModule.partln)
            End Sub)
    End Sub

    Private Function StockRecord() As ordModule.Partrec
        Return Run(Function()
                       ' This reads record 1 from the file rather than using the record in memory,
                       ' so the test sees what the program saved.
                       rwmod.loadone("Stock.Pbf", 0, 1, 1, ordModule.partln)
                       Return ordModule.partrec0
                   End Function)
    End Function

    ' Picks supplier rec in the supplier list, as a click on its row does.
    Private Sub PickSupplier(ByVal rec As Integer)
        Run(Sub()
                ' Any earlier selection is cleared so only the wanted row ends up selected.
                Forms.custForm.custlist.SelectedIndices.Clear()
                ' The temporary supplier array counts from 1 to custtempendi while list items
                ' count from 0, so array entry i is list row i - 1; for example supplier 2 at
                ' entry 2 is row 1.
                For i = 1 To ordModule.custtempendi
                    If Val(ordModule.custtemparay0(i).custnum0) = rec Then
                        Forms.custForm.custlist.FocusedItem = Forms.custForm.custlist.Items(i - 1)
                        Forms.custForm.custlist.Items(i - 1).Selected = True
                    End If
                Next
            End Sub)
        ' The list is clicked before Select is pressed, as a user would click a row before
        ' confirming it.
        Click(Run(Function() Forms.custForm.custlist))
        Click(Run(Function() Forms.custForm.Selectbut))
        Pump()
    End Sub

    ' Make a New Order for supplier 2 and type two lines: BOLT10 x 5 through the part lookup,
    ' and 3 washers at 1.00 plus 10% tax; freight 2.00.
    Private Function NewOrderWithTwoLines() As String
        ' The folder path is returned so tests can read the data files written there.
        Dim dir = NewDataFolder()
        WriteSupplier(2, "Acme Bolts")
        WriteSupplier(3, "Beta Supplies")
        WriteStock()
        StartProgram()
        ' The stock file as chosen on the supplier screen's parts panel.
        Run(Sub() ordModule.CompSetup0.PartFileName0 = "Stock")
        Click(Run(Function() Forms.ordform.addbut))
        Pump()
        PickSupplier(2)
        Run(Sub() Forms.custForm.jobbox.Text = "JOB7")
        Click(Run(Function() Forms.custForm.OrderBut))
        Pump()
        Run(Sub()
                Dim g = Forms.ordTopForm.lineGrid
                ' The part number is typed before the quantity, so the lookup can fill in the
                ' description, cost and bin before the quantity is priced.
                g.Rows(0).Cells(1).Value = "BOLT10"
                g.Rows(0).Cells(0).Value = "5"
                g.Rows(1).Cells(0).Value = "3"
                g.Rows(1).Cells(2).Value = "Washers"
                g.Rows(1).Cells(3).Value = "1.00"
                ' Row 1 has no part number, so its description, price and tax rate are typed by
                ' hand.
                g.Rows(1).Cells(4).Value = "10"
                Forms.ordTopForm.freightBox.Text = "2.00"
            End Sub)
        Return dir
    End Function

    Private Function Cell(ByVal row As Integer, ByVal col As Integer) As String
        Return Run(Function() CStr(Forms.ordTopForm.lineGrid.Rows(row).Cells(col).Value))
    End Function

    <Fact>
    Public Sub NewOrderGetsLinesByPartLookupIsSavedAndReopened()
        NewOrderWithTwoLines()
        ' The name, cost "2.50" and bin "B7" come from the stock record, not from anything typed.
        Assert.Equal("Hex bolt 10mm", Cell(0, 2))
        Assert.Equal("2.50", Cell(0, 3))
        Assert.Equal("B7", Cell(0, 6))
        Click(Run(Function() Forms.ordTopForm.saveBut))
        Click(Run(Function() Forms.ordTopForm.texitbut))
        ' Exit hides the order screen and shows ordform again.
        Assert.True(Run(Function() Forms.ordform.Visible))
        ' Open the last order of the book (the picture on ordform).
        Click(Run(Function() Forms.ordform.PictureBox1))
        Pump()
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        ' A1 is order 1 of book A, the first order saved in a fresh data folder.
        Assert.Equal("A1", Run(Function() Forms.ordTopForm.numLabel.Text))
        Assert.Equal("Order", Run(Function() Forms.ordTopForm.statLabel.Text))
        Assert.Contains("Acme Bolts", Run(Function() Forms.ordTopForm.suppLabel.Text))
        Assert.Equal("JOB7", Run(Function() Forms.ordTopForm.jobBox.Text))
        Assert.Equal("BOLT10", Cell(0, 1))
        Assert.Equal("Washers", Cell(1, 2))
        ' 5 x 2.50 + 3 x 1.00, tax 10% of both, freight 2.00.
        Assert.Equal(1.55, Val(Run(Function() ordModule.IvTopRec0.invtaxtot0)))
        Assert.Equal(19.05, Val(Run(Function() ordModule.IvTopRec0.invTotal0)))
        ' PageLen0 holds the number of lines, 2 here.
        Assert.Equal("2", Trim(Run(Function() ordModule.IvTopRec0.PageLen0)))
        ' The line total with tax is 5 × 2.50 × 1.10 = 13.75, shown in the currency format.
        Assert.Equal(Format(13.75, "c"), Cell(0, 7))
    End Sub

    <Fact>
    Public Sub FillPutsStockInAsksPricesAndMarksFilled()
        NewOrderWithTwoLines()
        ' A cost of 2.80 differs from the stock buy price of 2.50, which is what raises the "Price
        ' Change" question.
        Run(Sub() Forms.ordTopForm.lineGrid.Rows(0).Cells(3).Value = "2.80")
        Click(Run(Function() Forms.ordTopForm.saveBut))
        Click(Run(Function() Forms.ordTopForm.fillBut))
        Assert.Contains(Seen, Function(s) s.StartsWith("Price Change"))
        Dim part = StockRecord()
        ' Filling adds the 5 ordered to stock, 4 + 5 = 9; nothing is left on order, and the buy
        ' price takes the order's 2.80.
        Assert.Equal(9, Val(part.Stock0))
        Assert.Equal(0, Val(part.OnOrder0))
        Assert.Equal(2.8, Val(part.buy0))
        Assert.Equal("Filled", Run(Function() Forms.ordTopForm.statLabel.Text))
        ' Column 5 holds the quantity filled, all 5.
        Assert.Equal("5", Cell(0, 5))
        ' A filled order is marked paid in full.
        Assert.Equal(Val(Run(Function() ordModule.IvTopRec0.invTotal0)), Val(Run(Function() ordModule.IvTopRec0.PartPaid0)))
    End Sub

    ' Print on the order screen, Print on its panel; the printed page's text.
    Private Function PrintTheOrder() As String
        ' The time is set one second early so a page printed within the same second as the click
        ' still counts as new.
        Dim started = DateTime.Now.AddSeconds(-1)
        ' Answer is given each form as it is shown. The print utility form gets a click on its
        ' Print button, the "Print Order" question gets Yes, and every other dialog gets OK.
        Answer = Function(f)
                     If f Is Forms.utilform Then Click(Forms.utilform.Printbut) : Return Nothing
                     If f.Text = "Print Order" Then Return DialogResult.Yes
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordTopForm.printBut))
        ' The printed page is looked for from the start time on, and must contain "Washers".
        Return PrintedText(started, "Washers")
    End Function

    <Fact>
    Public Sub PrintGoesToThePdfPrinterWithTheLines()
        NewOrderWithTwoLines()
        Dim text = PrintTheOrder()
        ' A printStat0 of "1" records that the order has been printed.
        Assert.Equal("1", Run(Function() ordModule.IvTopRec0.printStat0))
        Assert.Contains("Hex bolt 10mm", text)
        Assert.Contains("Washers", text)
    End Sub

    <Fact>
    Public Sub ATypedLinePrintsItsPartNumberApartFromItsDescription()
        NewOrderWithTwoLines()
        Run(Sub() Forms.ordTopForm.lineGrid.Rows(1).Cells(1).Value = "X1")
        ' The regular expression needs whitespace between X1 and Washers, so the two must print as
        ' separate words.
        Assert.Matches("X1\s+Washers", PrintTheOrder())
    End Sub

    <Fact>
    Public Sub DocumentsAreKeptForTheOrder()
        ' The folder is kept so the document file written there can be read afterwards.
        Dim dir = NewOrderWithTwoLines()
        Answer = Function(f)
                     If f Is Forms.docmanform Then
                         Click(Forms.docmanform.AddWebBut)
                         Forms.docmanform.WebAddbox.Text = "example.com/spec"
                         Click(Forms.docmanform.OkNewWebBut)
                         Click(Forms.docmanform.ExitBut)
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordTopForm.docBut))
        Assert.Contains("http://example.com/spec", File.ReadAllText(Path.Combine(dir, "AOrdDoc.bdf")))
        ' The order is read back from its file, so doctag0 is checked as saved, not as held in
        ' memory.
        Run(Sub() rwmod.loadOrder("A", 1))
        Assert.Equal("1", Run(Function() ordModule.IvTopRec0.doctag0))
    End Sub

    <Fact>
    Public Sub EscapeAfterDocumentsReturnsToTheOpener()
        NewOrderWithTwoLines()
        Answer = Function(f)
                     If f Is Forms.docmanform Then Click(Forms.docmanform.ExitBut) : Return Nothing
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordTopForm.docBut))
        ' A real Escape keystroke is sent by an outside process to whichever window has focus.
        ' This checks that focus is back on the order screen after the document window closes.
        Process.Start("xdotool", "key Escape").WaitForExit()
        Pump()
        Assert.False(Run(Function() Forms.ordTopForm.Visible))
        Assert.True(Run(Function() Forms.ordform.Visible))
    End Sub

    <Fact>
    Public Sub SupplierIsChangedThroughTheSupplierList()
        NewOrderWithTwoLines()
        Click(Run(Function() Forms.ordTopForm.suppBut))
        Pump()
        Assert.True(Run(Function() Forms.custForm.Visible))
        ' The supplier list is reused to replace the order's supplier instead of starting a new
        ' order.
        PickSupplier(3)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Contains("Beta Supplies", Run(Function() Forms.ordTopForm.suppLabel.Text))
        Run(Sub() rwmod.loadOrder("A", 1))
        ' The reload shows the change was saved to disk: the account number is now 3 and the typed
        ' lines are kept.
        Assert.Equal("3", Trim(Run(Function() ordModule.IvTopRec0.Actnum0)))
        Assert.Equal("Washers", Trim(Run(Function() ordModule.ivlist0(2).partname0)))
    End Sub

    <Fact>
    Public Sub CreditorsEntryLandsInCredrec()
        Dim dir = NewOrderWithTwoLines()
        Answer = Function(f)
                     If f Is Forms.Payinputform Then
                         ' Entering person "0" answers the creditor entry form, and pressing OK
                         ' writes the entry.
                         Forms.Payinputform.personbox.Text = "0"
                         Click(Forms.Payinputform.okbut)
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordTopForm.credBut))
        Dim rec = File.ReadAllText(Path.Combine(dir, "credrec.led"))
        Assert.Contains("A1", rec)
        ' The entry holds the order number and the total 19.05, written as a zero-padded amount.
        Assert.Contains("00000019.05", rec)
    End Sub

    <Fact>
    Public Sub EscapeReturnsToTheOpenerAndLoadLastOrderReopens()
        NewOrderWithTwoLines()
        ' The form's protected OnKeyDown is called by reflection on the UI thread, with the same
        ' effect as Escape pressed on the screen.
        Run(Sub() Forms.ordTopForm.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.ordTopForm, {New KeyEventArgs(Keys.Escape)}))
        Pump()
        Assert.False(Run(Function() Forms.ordTopForm.Visible))
        Assert.True(Run(Function() Forms.ordform.Visible))
        ' Leaving the order records A1 as the last edited order, which the last-order button then
        ' reopens.
        Assert.Equal("A1", Trim(Run(Function() ordModule.CompSetup0.LastEditOrdNum0)))
        Click(Run(Function() Forms.ordform.lastinvbut))
        Pump()
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal("BOLT10", Cell(0, 1))
        Assert.Equal(19.05, Val(Run(Function() ordModule.IvTopRec0.invTotal0)))
    End Sub

    <Fact>
    Public Sub TheOrdersListSortedOnTotalFollowsTheAmounts()
        NewOrderWithTwoLines()
        ' The first order is closed so that a second one can be started from ordform.
        Click(Run(Function() Forms.ordTopForm.texitbut))
        ' A second order: one line at 5.00.
        Click(Run(Function() Forms.ordform.addbut))
        Pump()
        PickSupplier(3)
        Click(Run(Function() Forms.custForm.OrderBut))
        Pump()
        ' The quantity is left blank, and this order's total comes to 5.00.
        Run(Sub() Forms.ordTopForm.lineGrid.Rows(0).Cells(3).Value = "5.00")
        Click(Run(Function() Forms.ordTopForm.texitbut))
        Click(Run(Function() Forms.ordform.listallbut))
        Pump()
        Dim lf = Run(Function() Forms.listForm)
        Click(lf.AllActBut)
        Click(lf.OkTopBut)
        ' Clicking column 9 sorts the list on the order total, so IvAray0 ends up in ascending
        ' order: 5.00 before 19.05.
        OrdersListTests.Raise(lf.Listall, "OnColumnClick", New ColumnClickEventArgs(9))
        Assert.Equal({5.0, 19.05}, Run(Function() {Val(ordModule.IvAray0(1).invTotal0), Val(ordModule.IvAray0(2).invTotal0)}))
    End Sub

    <Fact>
    Public Sub TotalsTakeTheDefaultTaxCountABlankQtyAsOneAndRoundToFiveCents()
        NewOrderWithTwoLines()
        ' The two Setup ticks and the default tax rate, saved as the Setup panel saves them.
        Run(Sub()
                ' The settings are saved before the new line is typed, so the line picks up the
                ' default tax rate and the five-cent rounding.
                Forms.ordform.AutoTaxRateCk.Checked = True
                Forms.ordform.FiveCentCk.Checked = True
                Forms.ordform.defaultTaxBox.Text = "10"
                Forms.ordform.savesetups()
                Forms.ordTopForm.lineGrid.Rows(2).Cells(2).Value = "Freight pallet"
                Forms.ordTopForm.lineGrid.Rows(2).Cells(3).Value = "0.33"
            End Sub)
        ' A line typed with no tax rate gets the default of 10.
        Assert.Equal("10", Cell(2, 4))
        ' 19.05 + 0.33 + 0.033 = 19.413, tax 1.55 + 0.033.
        Assert.Equal(1.58, Val(Run(Function() ordModule.IvTopRec0.invtaxtot0)))
        Assert.Equal(19.4, Val(Run(Function() ordModule.IvTopRec0.invTotal0)))
        ' The pallet line makes three lines.
        Assert.Equal("3", Trim(Run(Function() ordModule.IvTopRec0.PageLen0)))
    End Sub
End Class
