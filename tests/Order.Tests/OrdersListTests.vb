Imports System.IO

''' <summary>
''' Jobs 22 to 25: the orders list, its print, the purchase history and the preview, each run from
''' the main window's buttons over orders in books A and B (A1 has 25 lines, so a page 2).
''' </summary>
Public Class OrdersListTests

    ''' <summary>Raises a protected On... event method of a control, as the mouse or keyboard would.</summary>
    Friend Shared Sub Raise(ByVal c As Control, ByVal method As String, ByVal args As EventArgs)
        ' The method is looked up by name among the control's non-public instance methods and
        ' invoked on the UI thread with the single args object.
        Run(Sub() c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {args}))
    End Sub

    ''' <summary>Selects list rows (0-based), the first one focused.</summary>
    Private Shared Sub SelectRows(ByVal list As ListView, ByVal ParamArray rows() As Integer)
        Run(Sub()
                ' The selection is cleared first, so only the given rows end up selected.
                list.SelectedIndices.Clear()
                ' rows needs at least one entry, and its first entry becomes the focused row that
                ' opening an order acts on.
                list.Items(rows(0)).Focused = True
                For Each r In rows
                    list.Items(r).Selected = True
                Next
            End Sub)
    End Sub

    ''' <summary>The program started over two books, with every order of both listed.</summary>
    Private Shared Sub ListBothBooks(Optional ByVal findText As String = "", Optional ByVal orders As Action = Nothing)
        NewDataFolder()
        StartProgram()
        ' Without an orders action, the default orders over books A and B are written; tests with
        ' their own data pass one.
        If orders Is Nothing Then OrdersInTwoBooks() Else orders()
        Click(Run(Function() Forms.ordform.listallbut))
        Pump()
        Dim lf = Run(Function() Forms.listForm)
        Click(lf.AllActBut)
        ' Ticking the all-books box lists both books A and B; findText filters the orders before
        ' OK builds the list.
        Click(lf.BookAllCk)
        Run(Sub() lf.findBox.Text = findText)
        Click(lf.OkTopBut)
    End Sub

    <Fact>
    Public Sub ListJob_BothBooksFilteredSortedTaggedAndAnOrderOpened()
        ListBothBooks()
        Dim lf = Run(Function() Forms.listForm)
        ' Four orders are listed, with a combined total of 352.
        Assert.Equal(4, IvArayEndi)
        Assert.Equal(Format(352, "currency"), Run(Function() lf.totLabel.Text))
        ' Sort on the Printed column, then type-ahead "B1" sorts back on Order and finds B1.
        Raise(lf.Listall, "OnColumnClick", New ColumnClickEventArgs(8))
        ' A leading "*" on the header marks the column the list is sorted on.
        Assert.StartsWith("*", Run(Function() lf.Listall.Columns(8).Text))
        ' Type-ahead that starts with a book letter sorts the list back on the Order column, and
        ' listallnum is left pointing at the match.
        Raise(lf.Listall, "OnKeyPress", New KeyPressEventArgs("B"c))
        Raise(lf.Listall, "OnKeyPress", New KeyPressEventArgs("1"c))
        Assert.Equal("B1", IvAray0(listallnum).IPre0 & IvAray0(listallnum).recordnum0)
        ' Tagged totals of A1 (275, 50 paid) and A3 (22).
        SelectRows(lf.Listall, 0, 2)
        Click(lf.taggedbut)
        Assert.Equal(Format(297, "currency"), Run(Function() lf.totLabel.Text))
        Assert.Equal(Format(50, "currency"), Run(Function() lf.PaidLabel.Text))
        ' Two rows highlighted: the order is refused; one row: it opens on the order screen.
        Click(lf.showbut)
        Assert.Contains(Seen, Function(s) s.Contains("More then one Order"))
        SelectRows(lf.Listall, 0)
        Click(lf.showbut)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal("Acme Tools", Trim(IvTopRec0.name0))
        Assert.Equal("Acme Tools item 25", Trim(ivlist0(25).partname0))
    End Sub

    <Fact>
    Public Sub OneSupplierJob_PicksOnTheSupplierScreenShownBefore()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        NewOrder(1)
        NewOrder(0)
        ' the supplier screen was shown and hidden by the orders above
        Click(Run(Function() Forms.ordform.listallbut))
        Dim enabled As Boolean
        ' The supplier screen is shown as a dialog here, so Answer records whether it was enabled,
        ' picks row 1 and presses Select.
        Answer = Function(f)
                     If f IsNot Forms.custForm Then Return DialogResult.OK
                     enabled = f.Enabled
                     PickRow(1)
                     PressNow(Forms.custForm.Selectbut)
                     Return Nothing
                 End Function
        Click(Run(Function() Forms.listForm.OneActBut))
        Assert.True(enabled, "supplier screen disabled")
        Click(Run(Function() Forms.listForm.OkTopBut))
        ' Picking one supplier lists a single order, A1.
        Assert.Equal("1 A1", IvArayEndi & " " & IvAray0(1).IPre0 & IvAray0(1).recordnum0)
    End Sub

    <Fact>
    Public Sub PrintListJob_PrintsTheFoundOrdersWithTotals()
        ListBothBooks("WIDGET")
        Dim lf = Run(Function() Forms.listForm)
        ' Only two orders contain "WIDGET".
        Assert.Equal(2, IvArayEndi)
        Dim since = Now.AddSeconds(-1)
        Answer = Function(f)
                     If f Is Forms.utilform Then Forms.utilform.Printbut.PerformClick() : Return Nothing
                     Return DialogResult.OK
                 End Function
        Click(lf.printBut)
        Dim page = PrintedText(since, "With WIDGET")
        Assert.Contains("A3", page)
        Assert.Contains("B1", page)
        ' "A1" followed by a space must not appear, so A1 is absent from the page while other text
        ' containing "A1" still can.
        Assert.DoesNotContain("A1 ", page)
        Assert.True(Run(Function() lf.Enabled))
        ' An empty list is not printed.
        Click(lf.AllActBut)
        Run(Sub() lf.findBox.Text = "NO SUCH TEXT")
        Click(lf.OkTopBut)
        ' With the filter matching nothing, Print shows the "No Items In List" message instead of
        ' printing.
        Click(lf.printBut)
        Assert.Contains(Seen, Function(s) s.Contains("No Items In List"))
    End Sub

    <Fact>
    Public Sub PurchaseHistoryJob_ListsFiltersCollatesPrintsAndOpensALinesOrder()
        ListBothBooks()
        Click(Run(Function() Forms.listForm.salesbut))
        Dim sf = Run(Function() Forms.salesForm)
        Assert.True(Run(Function() sf.Visible))
        ' Each count is of purchase lines, not orders: 32 in all, 4 "other" lines and 28 part
        ' lines. Collating merges the part lines by part, leaving 3, and the first merged quantity
        ' is 20.
        Assert.Equal("32", Run(Function() sf.countLabel.Text))
        Assert.Equal(Format(352, "currency"), Run(Function() sf.totLabel.Text))
        Click(sf.OtherOpt)
        Assert.Equal("4", Run(Function() sf.countLabel.Text))
        Click(sf.PartsOpt)
        Assert.Equal("28", Run(Function() sf.countLabel.Text))
        Click(sf.CollateCk)
        Assert.Equal("3", Run(Function() sf.countLabel.Text))
        Assert.Equal("20", Trim(temp0(1).Qty0))
        ' No order to open in collate mode.
        Click(sf.LoadIvbut)
        Assert.Contains(Seen, Function(s) s.Contains("Can not show Order in Collate mode"))
        Dim since = Now.AddSeconds(-1)
        Answer = Function(f)
                     If f Is Forms.utilform Then Forms.utilform.Printbut.PerformClick() : Return Nothing
                     Return DialogResult.OK
                 End Function
        Click(sf.printBut)
        Assert.Contains("PART3", PrintedText(since, "Collated Purchase History"))
        ' Back to all lines: a line of A2 opens A2.
        Click(sf.allOpt)
        ' temp0 counts from 1 and the list from 0; the first line whose book is "A" and whose
        ' order number is 2 is selected, one row lower in the list.
        SelectRows(sf.saleslist, Run(Function() Enumerable.Range(1, tempENDI).First(Function(k) temp0(k).spare0 = "A" And Val(temp0(k).linkQty0) = 2)) - 1)
        Click(sf.LoadIvbut)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal("Bolt Supplies", Trim(IvTopRec0.name0))
    End Sub

    <Fact>
    Public Sub PurchaseHistorySortsOnTheUnitAndTotalWithTaxItShows()
        ' lines of 2 x 5.00 +10%, 9 x 3.00 and 1 x 8.00 +50%: by unit 3.00 5.50 12.00, by total 11.00 12.00 27.00
        ListBothBooks(, Sub()
                            SaveSupplierRec(2, "Acme Tools")
                            ' The saved order's lines are then overwritten directly: 2 × 5.00 +
                            ' 10% is unit 5.50 and total 11.00; 9 × 3.00 is 3.00 and 27.00; 1 ×
                            ' 8.00 + 50% is 12.00 and 12.00.
                            Dim n = SaveNewOrder("A", 2, "Acme Tools", "N", 3, 50)
                            Run(Sub()
                                    loadOrder("A", n)
                                    ivlist0(2).Qty0 = "9" : ivlist0(2).cost0 = "3" : ivlist0(2).tax0 = "0"
                                    ivlist0(3).Qty0 = "1" : ivlist0(3).cost0 = "8" : ivlist0(3).tax0 = "50"
                                    saveOrder("A", n)
                                End Sub)
                        End Sub)
        Click(Run(Function() Forms.listForm.salesbut))
        Dim sf = Run(Function() Forms.salesForm)
        ' Column 3 holds the unit price and column 5 the line total, both shown with tax.
        For Each col In {3, 5}
            SelectRows(sf.saleslist, 0)
            Raise(sf.saleslist, "OnColumnClick", New ColumnClickEventArgs(col))
            ' The shown currency text is parsed back to numbers, so the check compares amounts,
            ' not strings.
            Dim shown = Run(Function() Enumerable.Range(0, sf.saleslist.Items.Count).Select(Function(i) Decimal.Parse(sf.saleslist.Items(i).SubItems(col).Text, Globalization.NumberStyles.Currency)).ToList())
            Assert.Equal(shown.OrderBy(Function(x) x), shown)
        Next
    End Sub

    <Fact>
    Public Sub PurchaseHistoryCollate_AMergedPartKeepsItsTaxRate()
        ' PART1 at 5.00 + 15% tax, 2 on each of two orders: collated, 4 at 5.75 make 23.00.
        ListBothBooks(, Sub()
                            SaveSupplierRec(2, "Acme Tools")
                            SaveStockParts()
                            ' Both orders are saved the same way, and each then has its first
                            ' line's tax set to 15.
                            For Each n In {SaveNewOrder("A", 2, "Acme Tools", "N", 1, 11.5, , , , True), SaveNewOrder("A", 2, "Acme Tools", "N", 1, 11.5, , , , True)}
                                Run(Sub()
                                        loadOrder("A", n) : ivlist0(1).tax0 = "15" : saveOrder("A", n)
                                    End Sub)
                            Next
                        End Sub)
        Click(Run(Function() Forms.listForm.salesbut))
        Dim sf = Run(Function() Forms.salesForm)
        Click(sf.PartsOpt)
        Click(sf.CollateCk)
        Dim row = Run(Function() sf.saleslist.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text).ToArray())
        ' Columns 3 to 5 are unit, quantity and total: 5.00 + 15% = 5.75, and 2 + 2 = 4 at 5.75 =
        ' 23.00.
        Assert.Equal({Format(5.75, "currency"), "4", Format(23, "currency")}, row.Skip(3).Take(3))
    End Sub

    <Fact>
    Public Sub PreviewJob_ZoomsAndReturnsToAnEnabledMainWindow()
        NewDataFolder()
        StartProgram()
        OrdersInTwoBooks()
        Click(Run(Function() Forms.ordform.totalBut))
        Click(Run(Function() Forms.ordform.listBut))
        Dim vf = Run(Function() Forms.viewform)
        Dim zoom As Double, cols As Integer, steps As Integer
        ' The preview is answered in steps, one step each time it is handed to Answer. The first
        ' step sets 60 and reads the zoom and columns; a later step exits.
        Answer = Function(f)
                     If f Is Forms.utilform Then Forms.utilform.viewbut.PerformClick() : Return Nothing
                     If f Is vf Then
                         ' One step a turn of the dialog timer: zoom, then exit.
                         steps += 1
                         If steps = 1 Then
                             vf.NumericUpDown1.Value = 60
                             zoom = vf.PrintPreviewControl1.Zoom : cols = vf.PrintPreviewControl1.Columns
                         Else
                             vf.texitbut.PerformClick()
                         End If
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordform.printBut))
        ' A zoom control value of 60 gives a zoom of 0.6, checked to three decimal places.
        Assert.Equal(0.6, zoom, 3)
        Assert.Equal(2, cols)
        Assert.False(Run(Function() vf.Visible))
        ' After the preview exits, the main window must be enabled again.
        Assert.True(Run(Function() Forms.ordform.Enabled))
    End Sub
End Class
