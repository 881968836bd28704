Option Strict Off
Option Explicit On

''' <summary>
''' The order screen. Its callers put the order into IvTopRec0, ivlist0(1..80), IvListOrig0,
''' custrec0, Pre and InvNumber, set invreturn and show it. ordform's first Paint only activates
''' it, before any order is loaded.
''' </summary>
Public Class ordTopForm
    ' The status the order's stock was last applied with; Save takes that off first.
    Dim loadedStat As String
    ' 1 while the screen itself fills its boxes and grid, so their change events write nothing.
    Dim filling As Integer
    ' 1 while the supplier list is open for this order; the order is saved when it comes back.
    Dim suppwait As Integer

    Private Sub ordTopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Orders - " & bizName
    End Sub

    Private Sub ordTopForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        If suppwait = 1 Then
            ' Back from the supplier list, which copied the chosen supplier into IvTopRec0.
            suppwait = 0
            saveord(0)
        Else
            loadedStat = IvTopRec0.Stat0
        End If
        showorder()
        lineGrid.Focus()
    End Sub

    ''' <summary>
    ''' Shows the order in IvTopRec0 and ivlist0: number, status, supplier, dates, job,
    ''' reference, freight, lines and totals.
    ''' </summary>
    Sub showorder()
        Dim L As Integer
        filling = 1
        numLabel.Text = IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0)
        toplabel.Text = "Order Screen   " & numLabel.Text
        ' Status names as the orders list shows them.
        statName = ""
        If IvTopRec0.Stat0 = "N" Then
            statName = "Order"
            statLabel.ForeColor = Color.Navy
            If IvTopRec0.hiretag0 = "O" Then statName = "Order-OD" : statLabel.ForeColor = Color.Firebrick
        End If
        If IvTopRec0.Stat0 = "R" Then
            statName = "Return"
            statLabel.ForeColor = Color.LimeGreen
            If IvTopRec0.hiretag0 = "O" Then statName = "Return-OD" : statLabel.ForeColor = Color.Red
        End If
        If IvTopRec0.Stat0 = "P" Then
            statName = "Filled"
            statLabel.ForeColor = ordModule.RGB(32, 32, 32)
        End If
        If IvTopRec0.Stat0 = "C" Then
            statName = "Credited"
            statLabel.ForeColor = Color.Green
        End If
        statLabel.Text = statName

        ' Name, contact, the address the printed order uses, and the phones.
        Rub = Trim(Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)) & vbCrLf
        If Trim(IvTopRec0.contact0) <> "" Then Rub = Rub & Trim(IvTopRec0.contact0) & vbCrLf
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Rub & Trim(IvTopRec0.add0) & vbCrLf & Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0) & vbCrLf
        Else
            Rub = Rub & Trim(IvTopRec0.Dadd0) & vbCrLf & Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0) & vbCrLf
        End If
        If Trim(IvTopRec0.ph0) <> "" Then Rub = Rub & "Ph " & Trim(IvTopRec0.ph0) & "   "
        If Trim(IvTopRec0.fax0) <> "" Then Rub = Rub & "Fax " & Trim(IvTopRec0.fax0) & "   "
        If Trim(IvTopRec0.MOB0) <> "" Then Rub = Rub & "Mob " & Trim(IvTopRec0.MOB0)
        suppLabel.Text = Rub

        dateLabel.Text = "Date  " & IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0
        ' crdate0 is kept as yyyymmdd.
        crdateLabel.Text = "Created  " & Mid(IvTopRec0.crdate0, 7, 2) & datedash0 & Mid(IvTopRec0.crdate0, 5, 2) & datedash0 & Mid(IvTopRec0.crdate0, 1, 4)
        jobBox.Text = Trim(IvTopRec0.job0)
        refBox.Text = Trim(IvTopRec0.order0)
        freightBox.Text = Trim(IvTopRec0.LabourTot0)

        If lineGrid.RowCount <> 80 Then lineGrid.RowCount = 80
        For L = 1 To 80
            lineGrid.Rows(L - 1).HeaderCell.Value = L.ToString
            showline(L)
        Next
        filling = 0
        showtotals()
    End Sub

    Sub showline(ByVal L As Integer)
        Dim cells As DataGridViewCellCollection = lineGrid.Rows(L - 1).Cells
        Dim qt As Decimal
        cells(0).Value = Trim(ivlist0(L).Qty0)
        cells(1).Value = Trim(ivlist0(L).partnum0)
        cells(2).Value = Trim(ivlist0(L).partname0)
        cells(3).Value = Trim(ivlist0(L).cost0)
        cells(4).Value = Trim(ivlist0(L).tax0)
        cells(6).Value = Trim(ivlist0(L).bin0)
        If L > Val(IvTopRec0.PageLen0) Then
            cells(5).Value = ""
            cells(7).Value = ""
            Exit Sub
        End If
        cells(5).Value = Trim(ivlist0(L).TotQtyRecv0)
        ' The line total as the printed order shows it.
        qt = Val(ivlist0(L).Qty0)
        If qt = 0 And Trim(ivlist0(L).Qty0) <> "0" Then qt = 1
        cells(7).Value = Format((Val(ivlist0(L).cost0) * (1 + Val(ivlist0(L).tax0) / 100)) * qt, "c")
    End Sub

    Sub showtotals()
        partsTotLabel.Text = "Ex-Tax " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "c")
        taxTotLabel.Text = "Tax " & Format(Val(IvTopRec0.invtaxtot0), "c")
        freightTotLabel.Text = "Freight " & Format(Val(IvTopRec0.LabourTot0), "c")
        ordTotLabel.Text = "Total " & Format(Val(IvTopRec0.invTotal0), "c")
        recvTotLabel.Text = "Received " & Format(Val(IvTopRec0.PartPaid0), "c")
    End Sub

    ''' <summary>
    ''' Works out the order's totals over lines 1 to the last used one, as printOrderbody prints
    ''' them: tax per unit = cost x tax0 / 100, a blank quantity counts as 1.
    ''' </summary>
    Sub ordtotals()
        Dim L, lastline As Integer
        Dim ctot, ttot, rtot, ucost, utax, uqty As Decimal
        For L = 1 To 80
            If Trim(ivlist0(L).Qty0 & ivlist0(L).partnum0 & ivlist0(L).partname0 & ivlist0(L).cost0) <> "" Then lastline = L
        Next
        For L = 1 To lastline
            ' Setup tick: a line with no tax rate takes the default rate.
            If Val(CompSetup0.Oautotax0) = 1 And Trim(ivlist0(L).tax0) = "" Then ivlist0(L).tax0 = Trim(AllSetup0.taxdefault0)
            ucost = Val(ivlist0(L).cost0)
            utax = ucost * (Val(ivlist0(L).tax0) / 100)
            uqty = Val(ivlist0(L).Qty0)
            If uqty = 0 And Trim(ivlist0(L).Qty0) <> "0" Then uqty = 1
            ctot = ctot + ucost * uqty
            ttot = ttot + utax * uqty
            rtot = rtot + (ucost + utax) * Val(ivlist0(L).TotQtyRecv0)
        Next
        IvTopRec0.PageLen0 = lastline.ToString
        ' Amounts zero-padded to the record's widths, as the suite's amount records keep them, so
        ' the orders list's text sort on the total follows the amounts.
        IvTopRec0.invtaxtot0 = Format(ttot, "0000000.00;-000000.00")
        ctot = ctot + ttot + Val(IvTopRec0.LabourTot0)
        ' Setup tick: the order total rounded to 5 cents.
        If Val(CompSetup0.Oround0) = 1 Then ctot = Math.Round(ctot * 20, MidpointRounding.AwayFromZero) / 20
        IvTopRec0.invTotal0 = Format(ctot, "00000000.00;-0000000.00")
        If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
            IvTopRec0.PartPaid0 = Format(ctot, "0000000.00;-000000.00")
        Else
            IvTopRec0.PartPaid0 = Format(rtot, "0000000.00;-000000.00")
        End If
    End Sub

    ''' <summary>
    ''' Saves the order: each line's stock as last applied is taken off and the line as it
    ''' stands now is applied, then the order is written. changePrice 1 offers new prices.
    ''' </summary>
    Sub saveord(ByVal changePrice As Integer)
        Dim L As Integer
        ordtotals()
        For L = 1 To 80
            AdjustStockAndSales(IvListOrig0(L), loadedStat, 0, 0, 0)
            AdjustStockAndSales(ivlist0(L), IvTopRec0.Stat0, 0, changePrice, 1)
            IvListOrig0(L) = ivlist0(L)
        Next
        loadedStat = IvTopRec0.Stat0
        saveOrder(Pre, InvNumber)
    End Sub

    ''' <summary>
    ''' Fills line L from the stock file chosen on the supplier screen when its part number is
    ''' found there, linking the line to that stock record.
    ''' </summary>
    Sub partlookup(ByVal L As Integer)
        Dim X As Integer
        ' A new setup file holds no stock file name, only nulls.
        If Trim(CompSetup0.PartFileName0) = "" OrElse Asc(CompSetup0.PartFileName0) = 0 Or Trim(ivlist0(L).partnum0) = "" Then Exit Sub
        LOADpartFile(Trim(CompSetup0.PartFileName0) & ".Pbf", partarayENDI, partln)
        For X = 1 To partarayENDI
            If UCase(Trim(part0(X).partnum0)) = UCase(Trim(ivlist0(L).partnum0)) Then
                ivlist0(L).partname0 = part0(X).partname0
                ivlist0(L).cost0 = Trim(part0(X).buy0)
                ivlist0(L).tax0 = Trim(part0(X).tax0)
                ivlist0(L).bin0 = part0(X).bin0
                ivlist0(L).FileName0 = Trim(CompSetup0.PartFileName0)
                ivlist0(L).recordNum0 = part0(X).recordNum0
                Exit Sub
            End If
        Next
    End Sub

    Private Sub lineGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lineGrid.CellValueChanged
        Dim L As Integer
        If filling = 1 Or e.RowIndex < 0 Then Exit Sub
        L = e.RowIndex + 1
        A = Trim(lineGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & "")
        ' Kept at the record's widths, as lines read from the file are: the print joins part
        ' number and description.
        Select Case e.ColumnIndex
            Case 0 : ivlist0(L).Qty0 = LSet(A, 6)
            Case 1 : ivlist0(L).partnum0 = LSet(A, 15) : partlookup(L)
            Case 2 : ivlist0(L).partname0 = LSet(A, 45)
            Case 3 : ivlist0(L).cost0 = LSet(A, 10)
            Case 4 : ivlist0(L).tax0 = LSet(A, 4)
            Case 5 : ivlist0(L).TotQtyRecv0 = LSet(A, 10)
            Case 6 : ivlist0(L).bin0 = LSet(A, 6)
        End Select
        ordtotals()
        filling = 1
        For L = 1 To 80
            showline(L)
        Next
        filling = 0
        showtotals()
    End Sub

    Private Sub jobBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobBox.TextChanged, refBox.TextChanged, freightBox.TextChanged
        If filling = 1 Then Exit Sub
        IvTopRec0.job0 = jobBox.Text
        IvTopRec0.order0 = refBox.Text
        IvTopRec0.LabourTot0 = freightBox.Text
        ordtotals()
        showtotals()
    End Sub

    Private Sub saveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBut.Click
        saveord(0)
        showorder()
    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        ordtotals()
        ' The layout set on the Print Layouts panel: 0 standard, 1 cut, 2 small, 3 long.
        doctype = Val(CompSetup0.ordLayout0)
        copys = 1
        If CompSetup0.OxTwo0 = "1" Then copys = 2
        listForm.printtype()
        If K = 1 Then IvTopRec0.printStat0 = "1"
        Me.BringToFront()
        ' After each dialog: under Mono the keyboard stays with the hidden dialog.
        lineGrid.Focus()
    End Sub

    Private Sub emailBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailBut.Click
        ordtotals()
        emailPanel.Visible = True
        emailPanel.BringToFront()
        utilform.EmailPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        lineGrid.Focus()
        ' K is 1 for HTML, 2 for PDF and 0 for exit.
        If K = 0 Then
            emailPanel.Visible = False
            Exit Sub
        End If
        emailType = K
        doctype = Val(CompSetup0.ordLayout0)
        ' Prices and totals shown as listForm.printtype sets them for a print.
        printToT = 6
        If CompSetup0.OAskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Order?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Order")
        listForm.exportToEmail()
        If EmailForm.DialogResult <> Windows.Forms.DialogResult.Cancel Then IvTopRec0.sentEmail0 = "1"
        emailPanel.Visible = False
        Me.BringToFront()
        lineGrid.Focus()
    End Sub

    Private Sub docBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docBut.Click
        ' The order's documents, kept in Pre & "OrdDoc.bdf" under InvNumber; docmanform sets
        ' doctag0.
        DocManType = 1
        docmanform.ShowDialog()
        saveord(0)
        Me.BringToFront()
        lineGrid.Focus()
    End Sub

    Private Sub suppBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suppBut.Click
        ' The supplier list copies the chosen supplier into IvTopRec0 and shows this screen again.
        suppwait = 1
        custlisttype = 2
        custForm.Show()
        Me.Hide()
    End Sub

    Private Sub fillBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fillBut.Click
        Dim L As Integer
        ' Every line is received; an order becomes filled and a return credited.
        For L = 1 To 80
            ivlist0(L).TotQtyRecv0 = ivlist0(L).Qty0
        Next
        If IvTopRec0.Stat0 = "N" Then IvTopRec0.Stat0 = "P"
        If IvTopRec0.Stat0 = "R" Then IvTopRec0.Stat0 = "C"
        ' The price dialog is shown again for this fill.
        PricesDialogshow = 0
        saveord(1)
        showorder()
        lineGrid.Focus()
    End Sub

    Private Sub credBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles credBut.Click
        Dim oldstat As String = IvTopRec0.Stat0
        ordtotals()
        custrecnum = Val(IvTopRec0.Actnum0)
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        tot = Val(IvTopRec0.invTotal0)
        taxtot = Val(IvTopRec0.invtaxtot0)
        catnum = Val(CompSetup0.ordcat0)
        banknum = Val(CompSetup0.ordbank0)
        CredNew = 0
        ' Payinputform negates the amounts of any status but N, so a filled order goes as the
        ' order (N) and a credited return as the return (R).
        If IvTopRec0.Stat0 = "P" Then IvTopRec0.Stat0 = "N"
        If IvTopRec0.Stat0 = "C" Then IvTopRec0.Stat0 = "R"
        Payinputform.ShowDialog()
        IvTopRec0.Stat0 = oldstat
        Me.BringToFront()
        lineGrid.Focus()
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click, exitbut.Click
        IvTopRec0.locktag0 = "0"
        saveord(0)
        ' ordform's "Load Last Order Worked On" reads this.
        CompSetup0.LastEditOrdNum0 = Pre & InvNumber.ToString
        saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        newinvtag = 0
        ' invreturn names the screen that opened the order.
        If invreturn = 1 Then
            listForm.Show()
        ElseIf invreturn = 2 Then
            custForm.Show()
        ElseIf invreturn = 4 Then
            salesForm.Show()
        Else
            ordform.Show()
        End If
        Me.Hide()
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 1024
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("orfill.htm")
    End Sub

    Private Sub ordTopForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            e.SuppressKeyPress = True
            texitbut_Click(0, e)
        End If
        If e.KeyData = Keys.F1 Then
            e.SuppressKeyPress = True
            helpBut_Click(0, e)
        End If
    End Sub

    Private Sub helpbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        helpBut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, toplabel.MouseEnter, helpbox.MouseEnter, _
        headPanel.MouseEnter, numCapLabel.MouseEnter, numLabel.MouseEnter, statLabel.MouseEnter, dateLabel.MouseEnter, crdateLabel.MouseEnter, _
        suppLabel.MouseEnter, jobLabel.MouseEnter, refLabel.MouseEnter, freightLabel.MouseEnter, jobBox.MouseEnter, refBox.MouseEnter, _
        freightBox.MouseEnter, saveBut.MouseEnter, printBut.MouseEnter, emailBut.MouseEnter, docBut.MouseEnter, suppBut.MouseEnter, _
        fillBut.MouseEnter, credBut.MouseEnter, exitbut.MouseEnter, totPanel.MouseEnter, partsTotLabel.MouseEnter, taxTotLabel.MouseEnter, _
        freightTotLabel.MouseEnter, ordTotLabel.MouseEnter, recvTotLabel.MouseEnter, lineGrid.MouseEnter, emailLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub headPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles headPanel.Paint, totPanel.Paint
        panborder(sender, e, 225, 158, 47)
    End Sub
End Class
