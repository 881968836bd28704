Imports System.IO

Public Class SlipTests

    ' A new order in book A through the program's own FindEmptyOrder and saveOrder, with a
    ' page-2 line (line 80) carrying text.
    Private Sub NewOrder(ByVal stat As String, ByVal page2text As String)
        Run(Sub()
                Dim n As Integer
                ordModule.IvTopRec0 = New ordModule.InvTop
                ordModule.IvTopRec0.Stat0 = stat : ordModule.IvTopRec0.PageLen0 = "80"
                ordModule.IvTopRec0.Page2recnum0 = "0" : ordModule.IvTopRec0.Actnum0 = "1"
                For I = 1 To 80
                    ordModule.cleanInvline(ordModule.ivlist0(I))
                Next
                ordModule.ivlist0(80).partname0 = page2text
                ' FindEmptyOrder gives n, the order number in book A under which saveOrder stores
                ' this order.
                rwmod.FindEmptyOrder("AOrdTop.iv4", 0, n, ordModule.IvTopLn)
                rwmod.saveOrder("A", n)
            End Sub)
    End Sub

    ''' <summary>
    ''' findBox is filled after choosing all accounts and before OK, so its text limits which orders
    ''' are listed.
    ''' </summary>
    Private Sub ListAllOrders(ByVal findtext As String)
        Click(Run(Function() Forms.ordform.listallbut))
        Click(Run(Function() Forms.listForm.AllActBut))
        Run(Sub() Forms.listForm.findBox.Text = findtext)
        Click(Run(Function() Forms.listForm.OkAllBut))
    End Sub

    ''' <summary>
    ''' Opening the totals twice must not add the salesperson names again: the combo holds 50 both
    ''' times. The orders list's combo must also hold 50 after being shown, hidden and shown again.
    ''' </summary>
    <Fact>
    Public Sub SalespersonComboHolds50NamesAfterTwoVisits()
        NewDataFolder()
        StartProgram()
        Click(Run(Function() Forms.ordform.totalBut))
        Click(Run(Function() Forms.ordform.totalBut))
        Assert.Equal(50, Run(Function() Forms.ordform.salesCombo.Items.Count))
        ' and the orders list's, shown twice
        Click(Run(Function() Forms.ordform.listallbut))
        Run(Sub() Forms.listForm.Hide())
        Click(Run(Function() Forms.ordform.listallbut))
        Assert.Equal(50, Run(Function() Forms.listForm.salesCombo.Items.Count))
    End Sub

    <Fact>
    Public Sub PageTwoSearchOverTwoOrdersFindsOnlyTheRightOne()
        NewDataFolder()
        StartProgram()
        NewOrder("N", "APPLE")
        NewOrder("N", "BANANA")
        ' Lower-case banana must still find the order whose page-2 line reads BANANA. There must
        ' be exactly one match, record 2, the second order saved.
        ListAllOrders("banana")
        Assert.Equal(1, ordModule.IvArayEndi)
        Assert.Equal("2", Trim(ordModule.IvAray0(1).recordnum0))
    End Sub

    <Fact>
    Public Sub ListsCopyOfAFilledOrderIsAnOrder()
        NewDataFolder()
        StartProgram()
        NewOrder("R", "")
        NewOrder("P", "")
        ListAllOrders("")
        ' the filled order selected and the return focused, as a ctrl-click leaves them
        Run(Sub()
                ' The row order is not fixed, so the index of record 2, the P order, is worked
                ' out. For example, if row 0 holds record 2, row 1 gets the focus and row 0 the
                ' selection.
                Dim filled = If(Trim(ordModule.IvAray0(1).recordnum0) = "2", 0, 1)
                Forms.listForm.Listall.SelectedIndices.Clear()
                Forms.listForm.Listall.Items(1 - filled).Focused = True
                Forms.listForm.Listall.Items(filled).Selected = True
            End Sub)
        Click(Run(Function() Forms.listForm.copyIvBut))
        ' The copy is stored as order 3 of book A and must have status N rather than its source's
        ' P.
        Run(Sub() rwmod.loadOrder("A", 3))
        Assert.Equal("N", ordModule.IvTopRec0.Stat0)
    End Sub

    <Fact>
    Public Sub HttpsLinkStaysAsTyped()
        Dim dir = NewDataFolder()
        StartProgram()
        Run(Sub()
                ' DocManType 0 and custrecnum 2 set the document form to supplier record 2 before
                ' it is shown.
                ordModule.DocManType = 0
                ordModule.custrecnum = 2
                Forms.docmanform.Show()
            End Sub)
        Click(Run(Function() Forms.docmanform.AddWebBut))
        Run(Sub()
                Forms.docmanform.WebOpt.Checked = True
                Forms.docmanform.WebAddbox.Text = "https://example.com/a"
            End Sub)
        Click(Run(Function() Forms.docmanform.OkNewWebBut))
        Dim saved = File.ReadAllText(Path.Combine(dir, "creddoc.bdf"))
        Assert.Contains("https://example.com/a ", saved)
        Assert.DoesNotContain("http://https", saved)
    End Sub
End Class
