Imports System.IO

''' <summary>Test data built through the program's own routines (saveone, FindEmptyOrder, saveOrder).</summary>
Friend Module OrderBooks
    ''' <summary>A supplier record written as custInputForm saves one.</summary>
    Public Sub SaveSupplierRec(ByVal rec As Integer, ByVal name As String)
        ' ClearcustRecord blanks the shared record, so only the number and name are set. It is
        ' then written as record rec of SNamedata.bw1, custln characters long.
        Run(Sub()
                ClearcustRecord()
                ' The number is five digits, so 2 becomes "00002".
                custrec0.custnum0 = Format(rec, "00000")
                custrec0.name0 = name
                saveone("SNamedata.bw1", 0, rec, 10, custln)
            End Sub)
    End Sub

    ''' <summary>Stock parts PART1 to PART3 in STOCK.Pbf, 10 in stock and none on order.</summary>
    Public Sub SaveStockParts()
        Run(Sub()
                For k As Integer = 1 To 3
                    ' A new Partrec on each pass replaces the whole shared record; record k holds
                    ' PARTk with 10 in stock.
                    partrec0 = New Partrec With {.recordNum0 = k.ToString, .partnum0 = "PART" & k, .partname0 = "Stock part " & k, .Stock0 = "10", .OnOrder0 = "0", .buy0 = "5", .cost0 = "5"}
                    saveone("STOCK.Pbf", 0, k, 1, partln)
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' An order made as custForm's New Order makes one (clean header and lines, FindEmptyOrder,
    ''' saveOrder), with nlines lines of 2 at 5.00 + 10% tax; stock lines name STOCK parts 1 to 3.
    ''' </summary>
    Public Function SaveNewOrder(ByVal pre As String, ByVal act As Integer, ByVal name As String, ByVal stat As String, ByVal nlines As Integer,
                             ByVal total As Decimal, Optional ByVal paid As Decimal = 0, Optional ByVal staff As Integer = 1,
                             Optional ByVal job As String = "", Optional ByVal stock As Boolean = False, Optional ByVal yyyymm As String = "") As Integer
        ' Returns 0 when FindEmptyOrder finds no free record, otherwise the number the order was
        ' saved under.
        Return Run(Function()
                       Dim n As Integer
                       cleanInvTop(IvTopRec0)
                       ' All 80 line slots are cleaned, not only the first nlines, so lines of an
                       ' earlier order cannot follow the new ones.
                       For k As Integer = 1 To 80
                           cleanInvline(ivlist0(k))
                       Next
                       FindEmptyOrder(pre & "OrdTop.iv4", 0, n, IvTopLn)
                       ' n = 0 means the book is full, so nothing is saved.
                       If n = 0 Then Return 0
                       IvTopRec0.Actnum0 = act.ToString : IvTopRec0.name0 = name : IvTopRec0.Stat0 = stat
                       IvTopRec0.PageLen0 = nlines.ToString : IvTopRec0.invTotal0 = total.ToString : IvTopRec0.PartPaid0 = paid.ToString
                       IvTopRec0.Staff0 = Format(staff, "00") : IvTopRec0.job0 = job : IvTopRec0.locktag0 = "0" : IvTopRec0.printStat0 = "1"
                       ' In a one-line If, every statement after Then is conditional. "202301"
                       ' gives year "2023", month "01" and date "20230115".
                       If yyyymm <> "" Then IvTopRec0.IYear0 = Left(yyyymm, 4) : IvTopRec0.IMonth0 = Right(yyyymm, 2) : IvTopRec0.crdate0 = yyyymm & "15"
                       For k As Integer = 1 To nlines
                           ivlist0(k).Qty0 = "2" : ivlist0(k).cost0 = "5" : ivlist0(k).tax0 = "10"
                           ivlist0(k).partnum0 = "PART" & ((k - 1) Mod 3 + 1) : ivlist0(k).partname0 = name & " item " & k
                           ' A stock line points at STOCK record (k - 1) Mod 3 + 1, the record
                           ' holding its part number.
                           If stock Then ivlist0(k).FileName0 = "STOCK" : ivlist0(k).recordNum0 = ((k - 1) Mod 3 + 1).ToString
                       Next
                       saveOrder(pre, n)
                       Return n
                   End Function)
    End Function

    ''' <summary>Two suppliers, stock, and orders in books A and B (A1 has 25 lines, so a page 2).</summary>
    Public Sub OrdersInTwoBooks()
        ' Suppliers sit at records 2 and 3, the numbers used as act below.
        SaveSupplierRec(2, "Acme Tools")
        SaveSupplierRec(3, "Bolt Supplies")
        SaveStockParts()
        ' This gives A1 (supplier 2, N, 275 with 50 paid, staff 1), A2 (supplier 3, P, 33, staff
        ' 2), A3 (supplier 2, R, 22, job WIDGET) and B1 (supplier 3, N, 22, staff 2, January
        ' 2023).
        SaveNewOrder("A", 2, "Acme Tools", "N", 25, 275, 50, 1, "JOB-ONE", True)
        SaveNewOrder("A", 3, "Bolt Supplies", "P", 3, 33, 0, 2, "", True)
        SaveNewOrder("A", 2, "Acme Tools", "R", 2, 22, 0, 1, "WIDGET")
        SaveNewOrder("B", 3, "Bolt Supplies", "N", 2, 22, 0, 2, "WIDGET", False, "202301")
    End Sub
End Module

Public Class OrderRulesTests

    ''' <summary>A started program over books A and B, as the list jobs use it.</summary>
    Private Shared Function Started() As String
        Dim dir = NewDataFolder()
        StartProgram()
        OrdersInTwoBooks()
        Return dir
    End Function

    <Fact>
    Public Sub RecordLayouts_OrderWithPage2AndSupplierAreWrittenAndReadBackAtTheirLengths()
        Dim dir = Started()
        ' Book A has three orders, so AOrdTop and AOrdBot each hold exactly three records. Only A1
        ' has a page 2, so AOrdBot2 holds one.
        Assert.Equal(3 * IvTopLn, CInt(New FileInfo(Path.Combine(dir, "AOrdTop.iv4")).Length))
        Assert.Equal(3 * IvbotLn, CInt(New FileInfo(Path.Combine(dir, "AOrdBot.iv4")).Length))
        Assert.Equal(Ivbot2Ln, CInt(New FileInfo(Path.Combine(dir, "AOrdBot2.iv4")).Length))
        ' Fields sit where LOADInvListFile reads them: status 7, page 2 record 11, name 26, total 409.
        Dim top = File.ReadAllText(Path.Combine(dir, "AOrdTop.iv4")).Substring(0, IvTopLn)
        ' Mid counts from 1, so these are the 1-based positions of the first record's fields.
        Assert.Equal("N", Mid(top, 7, 1))
        ' A1's page 2 is record 1 of AOrdBot2.
        Assert.Equal(1, CInt(Val(Mid(top, 11, 5))))
        Assert.Equal("Acme Tools", Trim(Mid(top, 26, 40)))
        Assert.Equal(275, CInt(Val(Mid(top, 409, 11))))
        Run(Sub() loadOrder("A", 1))
        Assert.Equal("25", Trim(IvTopRec0.PageLen0))
        Assert.Equal("Acme Tools item 20", Trim(ivlist0(20).partname0))
        Assert.Equal("Acme Tools item 21", Trim(ivlist0(21).partname0))
        Assert.Equal("Acme Tools item 25", Trim(ivlist0(25).partname0))
        Assert.Equal("", Trim(ivlist0(26).partname0))
        ' Order B1 has 2 lines: no page 2 is written or read.
        Run(Sub() loadOrder("B", 1))
        Assert.Equal(0, CInt(Val(IvTopRec0.Page2recnum0)))
        ' A supplier record: record 3 starts at 2 * custln, and reads back.
        Dim sup = File.ReadAllText(Path.Combine(dir, "SNamedata.bw1"))
        ' Record 3 starts at 2 * custln; Mid's start position 2 * custln + 6 skips the five-digit
        ' supplier number to reach the name.
        Assert.Equal("Bolt Supplies", Trim(Mid(sup, 2 * custln + 6, 40)))
        Run(Sub() loadone("SNamedata.bw1", 0, 3, 10, custln))
        Assert.Equal("Bolt Supplies", Trim(custrec0.name0))
    End Sub

    <Fact>
    Public Sub FindEmptyOrder_ReusesADeletedSlotAndRefusesAFullBook()
        Dim dir = Started()
        ' Order A2 deleted as listForm's Delete Order leaves it.
        Run(Sub()
                loadOrder("A", 2)
                cleanInvTop(IvTopRec0)
                ' The name "* DELETED *" is what marks the record as free for FindEmptyOrder.
                IvTopRec0.name0 = "* DELETED *"
                saveOrder("A", 2)
            End Sub)
        ' The new order reuses number 2 instead of taking 4, and the program reports it.
        Assert.Equal(2, SaveNewOrder("A", 3, "Reused", "N", 1, 11))
        Assert.Contains(Seen, Function(s) s.Contains("A Deleted Order was found"))
        ' With 3 orders allowed and A1 to A3 in use, the book is full: 0 comes back and the file
        ' stays at three records.
        Run(Sub() AllSetup0.OrdPerBook0 = "3")
        Assert.Equal(0, SaveNewOrder("A", 3, "Too many", "N", 1, 11))
        Assert.Equal(3 * IvTopLn, CInt(New FileInfo(Path.Combine(dir, "AOrdTop.iv4")).Length))
        Run(Sub() AllSetup0.OrdPerBook0 = "4")
        ' With 4 allowed, the order is added as number 4.
        Assert.Equal(4, SaveNewOrder("A", 3, "Fits", "N", 1, 11))
    End Sub

    ''' <summary>Totals of LOADInvTotals for one book, zeroed first as ordform does.</summary>
    Private Shared Function Totals(ByVal book As String, ByVal from As Integer, ByVal upto As Integer, ByVal find As String, ByVal staff As Integer,
                                   ByVal returns As Integer, ByVal orders As Integer, ByVal findIn As Integer, ByVal month As String, ByVal year As String) As String
        Return Run(Function()
                       ' The three sums are zeroed before each call, so one call's sums do not
                       ' carry into the next.
                       listtot = 0 : listpaid = 0 : listNPaid = 0
                       LOADInvTotals(book, from, upto, find, staff, returns, orders, findIn, month, year)
                       Return listtot & "/" & listpaid & "/" & listNPaid
                   End Function)
    End Function

    <Fact>
    Public Sub LOADInvTotals_FiltersByBookRangeStatusSalespersonTextAndDate()
        Started()
        ' 275 + 33 + 22 = 330. Paid is A1's 50 plus A2's 33 (status P counted in full) = 83, and
        ' 330 - 83 = 247.
        Assert.Equal("330/83/247", Totals("A", 1, 3, " ", 0, 1, 1, 0, "00", "0"))
        ' From 2: A2 + A3 = 55, of which 33 is paid.
        Assert.Equal("55/33/22", Totals("A", 2, 3, " ", 0, 1, 1, 0, "00", "0"))
        ' returns 0 leaves out A3, status R: 275 + 33 = 308, with 225 unpaid.
        Assert.Equal("308/83/225", Totals("A", 1, 3, " ", 0, 0, 1, 0, "00", "0"))
        ' orders 0 leaves only A3, 22.
        Assert.Equal("22/0/22", Totals("A", 1, 3, " ", 0, 1, 0, 0, "00", "0"))
        ' Salesperson 2 has only A2, 33, all paid.
        Assert.Equal("33/33/0", Totals("A", 1, 3, " ", 2, 1, 1, 0, "00", "0"))
        ' WIDGET is A3's job in book A, so 22 is counted.
        Assert.Equal("22/0/22", Totals("A", 1, 3, "WIDGET", 0, 1, 1, 1, "00", "0"))
        ' B1 is dated January 2023, so month "01" counts it and "02" gives nothing.
        Assert.Equal("22/0/22", Totals("B", 1, 1, " ", 0, 1, 1, 0, "01", "2023"))
        Assert.Equal("0/0/0", Totals("B", 1, 1, " ", 0, 1, 1, 0, "02", "2023"))
        ' Month 0: the year is the tax year (from July), and January 2023 falls in 2023.
        Assert.Equal("22/0/22", Totals("B", 1, 1, " ", 0, 1, 1, 0, "0", "2023"))
        Assert.Equal("0/0/0", Totals("B", 1, 1, " ", 0, 1, 1, 0, "0", "2024"))
    End Sub

    ''' <summary>The orders LOADInvListFile lists from one book, as book and number.</summary>
    Private Shared Function Listed(ByVal book As String, ByVal find As String, ByVal staff As Integer, ByVal paid As Integer,
                                   ByVal kind As String, ByVal act As Integer, ByVal lines As Integer) As String
        Return Run(Function()
                       Dim n = 0
                       ' IvAray0 is re-made before each call because the list fills it from index
                       ' 1; n returns the count listed.
                       ReDim IvAray0(100)
                       LOADInvListFile(book, n, find, staff, paid, kind, act, lines, 0, 0)
                       Return String.Join(",", Enumerable.Range(1, n).Select(Function(k) IvAray0(k).IPre0 & IvAray0(k).recordnum0))
                   End Function)
    End Function

    <Fact>
    Public Sub LOADInvListFile_FiltersByPaidStateKindSalespersonSupplierAndText()
        Started()
        ' paid 1 gives A1 and A3, paid 2 gives A2. Kind "1" gives A1 and A2 (N and P), kind "2"
        ' gives A3 (R).
        Assert.Equal("A1,A2,A3", Listed("A", "", 0, 0, "0", 0, 0))
        Assert.Equal("A1,A3", Listed("A", "", 0, 1, "0", 0, 0))
        Assert.Equal("A2", Listed("A", "", 0, 2, "0", 0, 0))
        Assert.Equal("A1,A2", Listed("A", "", 0, 0, "1", 0, 0))
        Assert.Equal("A3", Listed("A", "", 0, 0, "2", 0, 0))
        ' Salesperson 2 and supplier 3 each pick out A2 alone.
        Assert.Equal("A2", Listed("A", "", 2, 0, "0", 0, 0))
        Assert.Equal("A2", Listed("A", "", 0, 0, "0", 3, 0))
        ' WIDGET is A3's job; B1's is in another book.
        Assert.Equal("A3", Listed("A", "WIDGET", 0, 0, "0", 0, 0))
        ' Text only in the lines of page 1 is found when page 1 is searched.
        Assert.Equal("", Listed("A", "ITEM 7", 0, 0, "0", 0, 0))
        Assert.Equal("A1", Listed("A", "ITEM 7", 0, 0, "0", 0, 1))
        ' B1 was issued in January 2023 on 7 days: it is overdue.
        Assert.Equal("B1", Listed("B", "", 0, 0, "0", 0, 0))
        ' IvAray0(1) is B1, the only order listed.
        Assert.Equal("O", IvAray0(1).hiretag0)
    End Sub

    ''' <summary>Applies a line of 6 with 2 received to STOCK part 1 (10 in stock) and reads the part back.</summary>
    Private Shared Function Moved(ByVal stat As String, ByVal addTo As Integer, Optional ByVal part As String = "PART1") As String
        Return Run(Function()
                       ' Each call resets part 1 to 10 in stock and 0 on order, so the cases do
                       ' not affect each other.
                       partrec0 = New Partrec With {.recordNum0 = "1", .partnum0 = "PART1", .Stock0 = "10", .OnOrder0 = "0"}
                       saveone("STOCK.Pbf", 0, 1, 1, partln)
                       Dim line As New InvLine
                       cleanInvline(line)
                       ' A quantity of 6 with 2 received leaves 4 outstanding.
                       line.FileName0 = "STOCK" : line.recordNum0 = "1" : line.partnum0 = part : line.Qty0 = "6" : line.TotQtyRecv0 = "2"
                       AdjustStockAndSales(line, stat, 0, 0, addTo)
                       loadone("STOCK.Pbf", 0, 1, 1, partln)
                       Return Val(partrec0.Stock0) & "/" & Val(partrec0.OnOrder0)
                   End Function)
    End Function

    <Fact>
    Public Sub AdjustStockAndSales_MovesStockAndOnOrderForEachStatus()
        Started()
        ' N with 1 adds the 2 received to stock and the 4 outstanding to on-order, and N with 0
        ' takes them away. R and C with 1 remove all 6, R with 0 adds them. P with 1 adds 6, P
        ' with 0 removes them, and Q moves nothing.
        Assert.Equal("12/4", Moved("N", 1))
        Assert.Equal("8/-4", Moved("N", 0))
        Assert.Equal("4/0", Moved("R", 1))
        Assert.Equal("16/0", Moved("R", 0))
        Assert.Equal("4/0", Moved("C", 1))
        Assert.Equal("16/0", Moved("P", 1))
        Assert.Equal("4/0", Moved("P", 0))
        Assert.Equal("10/0", Moved("Q", 1))
        ' A part renumbered in stock is not moved.
        Assert.Equal("10/0", Moved("N", 1, "PART9"))
        Assert.Contains(Seen, Function(s) s.Contains("Stock was not updated"))
    End Sub

    <Fact>
    Public Sub AdjustStockAndSales_RepricingAPartOfNoCostKeepsItsSellPrices()
        Started()
        ' OK answers any window the repricing shows.
        Answer = Function(f) DialogResult.OK
        Dim prices = Run(Function()
                             ' Part 1 has no buy or cost price but has sell prices of 5.00 and
                             ' 4.00.
                             partrec0 = New Partrec With {.recordNum0 = "1", .partnum0 = "PART1", .Stock0 = "0", .OnOrder0 = "0", .buy0 = "0", .cost0 = "0", .Retail0 = "5.00", .Trade0 = "4.00"}
                             saveone("STOCK.Pbf", 0, 1, 1, partln)
                             Dim line As New InvLine
                             cleanInvline(line)
                             line.FileName0 = "STOCK" : line.recordNum0 = "1" : line.partnum0 = "PART1" : line.Qty0 = "2" : line.TotQtyRecv0 = "2" : line.cost0 = "3.00"
                             AdjustStockAndSales(line, "P", 0, 1, 1)
                             loadone("STOCK.Pbf", 0, 1, 1, partln)
                             Return Val(partrec0.buy0) & "/" & Trim(partrec0.Retail0) & "/" & Trim(partrec0.Trade0)
                         End Function)
        ' buy becomes the line's cost of 3, while retail and trade keep 5.00 and 4.00.
        Assert.Equal("3/5.00/4.00", prices)
    End Sub
End Class
