' Shows the purchase history lines held in plist0 in a virtual list. The list can hold all lines,
' only non-part lines, only stock parts, or stock parts collated so that repeated parts merge into
' one row, and it shows totals of tax-inclusive cost, ex-tax cost and tax. Each time the form
' becomes visible or a filter option is clicked, salesForm_VisibleChanged copies the matching
' lines into temp0 and sums the totals; resetlistall then sorts temp0 by the column in sort and
' sizes the list, whose rows Listall_RetrieveVirtualItem builds on demand. temp0 is indexed from 1
' while list indices start at 0, so every lookup adds one. A single uncollated row can be opened
' as an order, and the list can be printed or exported page by page through printlist, which keeps
' its row position in J and ends the run by setting pageNum to 0.
Partial Public Class salesForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the column temp0 is sorted by, passed to ArraySort; that column's header carries a
    ''' leading *, which is removed by dropping the header's first character whenever the sort
    ''' changes.
    ''' </summary>
    Dim sort As Integer
    Dim taglink As String
    Dim listage As String
    ''' <summary>
    ''' bin0 value of the row to refocus after the list is rebuilt; resetlistall looks it up after
    ''' sorting, so the same record stays selected even though its position moves.
    ''' </summary>
    Dim recnum As Integer
    ''' <summary>
    ''' Set to 1 once a failed type-ahead search has been retried from only the last key, so a
    ''' second failure in a row beeps and stops instead of retrying again.
    ''' </summary>
    Dim repeat As Integer
    Dim pag As Integer
    Dim start As Integer
    Dim z As System.Drawing.Color = Nothing
    ''' <summary>
    ''' Set to 1 when the mouse leaves the list and back to 0 over the total panel or top label;
    ''' while it is 1 and windowsXP0 is "1", the next mouse entry into the list repaints it.
    ''' </summary>
    Dim rf As Integer = 0
    '
    '  Get the stock item to be sold
    '
    Private Sub salesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = CurDir() & "\ Orders - " & bizName
        ' Starts on the all-lines view; VisibleChanged replaces this from the option buttons.
        listtype = 1
    End Sub


    ''' <summary>
    ''' Rebuilds temp0 and the totals whenever the form becomes visible and returns at once when it
    ''' is hidden; allOpt_Click also calls it directly to rebuild after a filter change.
    ''' </summary>
    Private Sub salesForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        Dim tot As Decimal = 0
        Dim tot1 As Decimal = 0
        Dim temptot As Decimal = 0
        Dim Qty As Decimal = 0

        ' check to see if anything has been selected

        If Me.Visible = False Then Exit Sub
        ' tax is shared and recalculated for every line below, so it is cleared before the loops.
        tax = 0                               ' set tax to 0 if not a new entry
        Me.Refresh()
        ' The list stays disabled while temp0 is rebuilt; each case enables it again after
        ' resetlistall.
        listPanel.Enabled = False
        totalPanel.Visible = True
        ' temp0 is indexed from 1 and no case adds more rows than plist0 holds, so saleslistendi
        ' plus two slots covers every case.
        ReDim temp0(saleslistendi + 2)
        ' The checked option sets listtype; Collate below overrides it with 4, and allOpt_Click
        ' only lets Collate stay checked together with Parts.
        If allOpt.Checked Then listtype = 1
        If OtherOpt.Checked Then listtype = 2
        If PartsOpt.Checked Then listtype = 3
        If CollateCk.Checked Then
            SLoadingLabel.Visible = True
            SLoadingLabel.Refresh()
            Me.Cursor = Cursors.WaitCursor
            listtype = 4
            ' Collating needs plist0 ordered so that lines of the same part sit next to each
            ' other, because case 4 merges only adjacent lines; with one line or none there is
            ' nothing to merge and the plain parts view is used.
            If saleslistendi > 1 Then
                ArraySort(plist0, 1, 1, saleslistendi)
            Else
                listtype = 3
            End If

            SLoadingLabel.Visible = False
            SLoadingLabel.Refresh()
            Me.Cursor = Cursors.Default
        End If
        '
        '    define the sort order of the list
        '

        If sort = 6 Then saleslist.Columns(6).Text = "*Order" Else saleslist.Columns(6).Text = " Order"
        If sort = 7 Then saleslist.Columns(7).Text = "*  Date  " Else saleslist.Columns(7).Text = "   Date  "
        '
        'should we show stock items or other bits and pieces

        LoadIvbut.Enabled = True
        '
        ' reorder list
        '
        Select Case listtype
            ' All lines. Each line adds (cost + tax) * qty to SlistTot and, when cost is nonzero,
            ' cost * qty to SlistProf and tax * qty to SlistGP; for cost 10, tax0 10 and qty 2
            ' that gives tax 1, SlistTot 22, SlistProf 20 and SlistGP 2.
            Case 1

                toplabel.Text = "Purchase History items in Selected Orders"
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                For I = 1 To saleslistendi

                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = plist0(I)
                    ' A line with a cost but no quantity is shown as quantity 1; only the copy in
                    ' temp0 is changed, and the sums below still read the quantity from plist0.
                    If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).cost0) <> 0 Then temp0(tempENDI).Qty0 = "1 " 'error trap
                    temptot = Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                    tax = Val(plist0(I).cost0) * (Val(plist0(I).tax0) / 100)
                    tot = tax * Val(plist0(I).Qty0)
                    Qty = Val(plist0(I).Qty0)
                    tot1 = temptot + tot
                    SlistTot = SlistTot + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                    subtot = Val(plist0(I).cost0)
                    ' Zero-cost lines add nothing to SlistProf or SlistGP, and their SlistTot
                    ' product is zero as well.
                    If subtot <> 0 Then
                        SlistProf = SlistProf + temptot
                        SlistGP = SlistGP + tot
                    End If

                Next I
                resetlistall()
                listPanel.Enabled = True

            ' Non-part lines: any line with a FileName0 jumps to the Next at label 100 and is
            ' skipped; the sums follow the same rules as case 1.
            Case 2                                           '  Misc list

                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                For I = 1 To saleslistendi
                    If Trim(plist0(I).FileName0) <> "" Then GoTo 100
                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = plist0(I)
                    If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).cost0) <> 0 Then temp0(tempENDI).Qty0 = "1 " 'error trap
                    temptot = Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                    tax = Val(plist0(I).cost0) * (Val(plist0(I).tax0) / 100)
                    tot = tax * Val(plist0(I).Qty0)
                    Qty = Val(plist0(I).Qty0)
                    tot1 = temptot + tot
                    SlistTot = SlistTot + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                    subtot = Val(plist0(I).cost0)
                    If subtot <> 0 Then
                        SlistProf = SlistProf + temptot
                        SlistGP = SlistGP + tot
                    End If
100:            Next I
                toplabel.Text = "Purchase History items Other than Parts in Selected Orders"
                resetlistall()
                listPanel.Enabled = True

            ' Stock parts only: the reverse test of case 2, keeping only lines whose FileName0 is
            ' not blank.
            Case 3
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                For I = 1 To saleslistendi
                    If Trim(plist0(I).FileName0) = "" Then GoTo 110
                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = plist0(I)
                    If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).cost0) <> 0 Then temp0(tempENDI).Qty0 = "1 " 'error trap
                    temptot = Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                    tax = Val(plist0(I).cost0) * (Val(plist0(I).tax0) / 100)
                    tot = tax * Val(plist0(I).Qty0)
                    Qty = Val(plist0(I).Qty0)

                    tot1 = temptot + tot
                    SlistTot = SlistTot + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                    subtot = Val(plist0(I).cost0)
                    If subtot <> 0 Then
                        SlistProf = SlistProf + temptot
                        SlistGP = SlistGP + tot
                    End If
110:            Next I
                toplabel.Text = "Purchase History Stock Parts in Selected Orders"
                resetlistall()
                listPanel.Enabled = True

            ' Collated parts: consecutive lines with the same FileName0 and partnum0 become one
            ' temp0 row with the summed quantity, the average unit cost and the group's tax and
            ' ex-tax totals.
            Case 4                                        ' collate list

                LoadIvbut.Enabled = False
                ' Unmark the old sort header, then force the sort to column 1, mark it, and
                ' retitle columns 6 and 7 for the totals stored in linkQty0 and TotQtyRecv0.
                saleslist.Columns(sort).Text = Mid(saleslist.Columns(sort).Text, 2, Len(saleslist.Columns(sort).Text) - 1)
                sort = 1
                saleslist.Columns(6).Text = "Tax Total"
                saleslist.Columns(7).Text = "ExTax Total"
                saleslist.Columns(1).Text = "*" & saleslist.Columns(sort).Text

                Dim linkkey As String
                Dim indexkey As String
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                ' linkkey and indexkey hold the FileName0 and partnum0 of the row being built;
                ' since blank-FileName0 lines are skipped, starting them empty makes the first
                ' part line open a new row.
                linkkey = ""

                indexkey = ""                               ' search and link same numbered parts

                For I = 1 To saleslistendi

                    If Trim(plist0(I).FileName0) = "" Then GoTo 120
                    ' A change in either key starts a new row, and the running temptot, tot and
                    ' Qty restart from this line alone.
                    If Trim(plist0(I).FileName0) <> linkkey Or Trim(plist0(I).partnum0) <> indexkey Then
                        linkkey = Trim(plist0(I).FileName0)
                        indexkey = Trim(plist0(I).partnum0)
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = plist0(I)
                        ' Here the zero-quantity trap changes plist0 itself, after the copy into
                        ' temp0, so later rebuilds also read quantity 1 for this line.
                        If Val(plist0(I).Qty0) = 0 And Val(plist0(I).cost0) <> 0 Then plist0(I).Qty0 = "1 "       'error trap
                        temptot = Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                        tax = Val(plist0(I).cost0) * (Val(plist0(I).tax0) / 100)
                        tot = tax * Val(plist0(I).Qty0)
                        Qty = Val(plist0(I).Qty0)
                        tot1 = temptot + tot
                        SlistTot = SlistTot + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                        subtot = Val(plist0(I).cost0)
                        If subtot <> 0 Then
                            SlistProf = SlistProf + temptot
                            SlistGP = SlistGP + tot
                        End If

                        ' store totals for addup of price

                        temp0(tempENDI).linkQty0 = Format(tot, "0.00")                                  'dtotprof
                        temp0(tempENDI).TotQtyRecv0 = Format(temptot, "0.00")                      'dtotsold
                        temp0(tempENDI).spare0 = " "
                    Else                                                                   ' add up parts

                        If Val(plist0(I).Qty0) = 0 And Val(plist0(I).cost0) <> 0 Then plist0(I).Qty0 = "1 "       'error trap
                        ' Same part as the previous line: extend the running ex-tax total, tax
                        ' total and quantity of the current temp0 row.
                        temptot = temptot + Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                        tax = Val(plist0(I).cost0) * (Val(plist0(I).tax0) / 100)
                        tot = tot + tax * Val(plist0(I).Qty0)
                        Qty = Qty + Val(plist0(I).Qty0)
                        tot1 = tot1 + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                        If Qty <> 0 Then

                            ' The row becomes a weighted average. For 2 at 10 plus 1 at 13, both
                            ' at 10 percent, temptot is 33, tot 3.3 and Qty 3, giving cost0 11,
                            ' ordModule.tot 1.1 and tax0 1.1 / 11 * 100 = 10. The Qty test keeps a
                            ' merged quantity of zero from dividing by zero.
                            temp0(tempENDI).cost0 = (temptot / Qty).ToString
                            ordModule.tot = tot / Qty
                            temp0(tempENDI).tax0 = Format(ordModule.tot / (temptot / Qty) * 100, "0.##")
                            temp0(tempENDI).Qty0 = Qty.ToString
                        End If
                        ' The grand totals add only this line's own share, because the group's
                        ' first line was already counted when its row was opened.
                        SlistTot = SlistTot + (Val(plist0(I).cost0) + tax) * Val(plist0(I).Qty0)
                        subtot = Val(plist0(I).cost0)
                        If subtot <> 0 Then
                            SlistProf = SlistProf + Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                            SlistGP = SlistGP + tax * Val(plist0(I).Qty0)
                        End If
                        ' store totals for addup of price
                        temp0(tempENDI).linkQty0 = Format(tot, "0.00")                                  'dtotprof
                        temp0(tempENDI).TotQtyRecv0 = Format(temptot, "0.00")                      'dtotsold
                        temp0(tempENDI).spare0 = " "
                    End If
120:            Next I
                ' list
                toplabel.Text = "Collated Purchase History Stock Parts in Selected Orders"
                resetlistall()
                listPanel.Enabled = True
        End Select
        ' The count is the number of rows in temp0, which in collate mode is the number of merged
        ' parts.
        countLabel.Text = (tempENDI).ToString
        saleslist.Focus()
    End Sub
    '
    '  reset 
    '
    Sub resetlistall()
        ' Sorts temp0, rebinds the virtual list to it, refocuses the remembered record and shows
        ' the totals. Callers must fill temp0, tempENDI and the Slist totals first. An Slistnum of
        ' 0 or past the end falls back to the first row.
        On Error Resume Next
        SLoadingLabel.Visible = True
        SLoadingLabel.Refresh()
        Me.Cursor = Cursors.WaitCursor
        If Slistnum = 0 Or Slistnum > tempENDI Then
            Slistnum = 1
        End If


        saleslist.BeginUpdate()


        ' ArraySort orders rows 1 to tempENDI by the column index in sort; one row or none needs
        ' no sort.
        If tempENDI > 1 Then ArraySort(temp0, sort, 1, tempENDI)

        ' If recnum matches no bin0, the earlier Slistnum is kept and the selection stays at the
        ' old position.
        For I = 1 To tempENDI                                       '   find the location of the last search item
            If recnum = Val(temp0(I).bin0) Then
                Slistnum = I
                Exit For
            End If
        Next I

        ' Setting VirtualListSize makes the list request rows through RetrieveVirtualItem, so
        ' temp0 must be complete and sorted before this.
        saleslist.VirtualListSize = tempENDI

        Slistindex = Slistnum - 1
        ' MultiSelect is switched off while the row is selected so that only that row ends up
        ' selected, then switched back on for tagging.
        saleslist.MultiSelect = False
        saleslist.Items(Slistindex).Focused = True
        saleslist.Items(Slistindex).Selected = True
        saleslist.EnsureVisible(Slistindex)
        saleslist.Focus()
        saleslist.MultiSelect = True
        profLabel.Text = Format(SlistProf, "currency")
        GpLabel.Text = Format(SlistGP, "0.00")
        totLabel.Text = Format(SlistTot, "currency")
        saleslist.EndUpdate()
        SLoadingLabel.Visible = False
        ' Resets the total labels to the untagged colour and the full-list totals.
        nottagbut_Click(Nothing, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds row e.ItemIndex from temp0(e.ItemIndex + 1), shading alternate rows by position.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles saleslist.RetrieveVirtualItem
        e.Item = New ListViewItem(Val(temp0(e.ItemIndex + 1).bin0).ToString)
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If
        ' Parts show part number and name in separate columns; other lines leave the first column
        ' blank and join both texts as one description.
        If Trim(temp0(e.ItemIndex + 1).FileName0) <> "" Then
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0))
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partname0))
        Else
            e.Item.SubItems.Add(" ")
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0 + temp0(e.ItemIndex + 1).partname0))
        End If
        ' The unit price includes tax: cost 10 with tax0 15 shows 11.50, and with quantity 2 the
        ' line total is 23.00.
        totcost = Val(temp0(e.ItemIndex + 1).cost0)
        totcost = totcost + (totcost * (Val(temp0(e.ItemIndex + 1).tax0) / 100))
        e.Item.SubItems.Add(Format(totcost, "currency"))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).Qty0))
        e.Item.SubItems.Add(Format(totcost * Val(temp0(e.ItemIndex + 1).Qty0), "currency"))
        ' In collate mode the last two columns show the stored tax and ex-tax totals; otherwise
        ' they show spare0 followed by the numeric order number, then characters 7-8, 5-6 and 1-4
        ' of TotQtyRecv0 joined by dashes under the Date heading.
        If listtype = 4 Then
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).linkQty0), "c"))
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).TotQtyRecv0), "c"))
        Else
            e.Item.SubItems.Add(temp0(e.ItemIndex + 1).spare0 + Val(temp0(e.ItemIndex + 1).linkQty0).ToString)
            e.Item.SubItems.Add(Mid(temp0(e.ItemIndex + 1).TotQtyRecv0, 7, 2) + "-" + Mid(temp0(e.ItemIndex + 1).TotQtyRecv0, 5, 2) + "-" + Mid(temp0(e.ItemIndex + 1).TotQtyRecv0, 1, 4))
        End If
    End Sub
    ''' <summary>
    ''' Moves the sort to the clicked column and moves the * marker to its header. The focused row's
    ''' bin0 is remembered so resetlistall can refocus that record after the re-sort; with no
    ''' focused item, the first row is used.
    ''' </summary>
    Private Sub List_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles saleslist.ColumnClick
        If saleslist.Items.Count = 0 Then Exit Sub
        saleslist.Columns(sort).Text = Mid(saleslist.Columns(sort).Text, 2, Len(saleslist.Columns(sort).Text) - 1)
        sort = e.Column
        saleslist.Columns(sort).Text = "*" + saleslist.Columns(sort).Text
        Slistindex = If(saleslist.FocusedItem Is Nothing, 0, saleslist.FocusedItem.Index)
        Slistnum = Slistindex + 1
        recnum = Val(temp0(Slistnum).bin0)
        resetlistall()
        saleslist.Focus()
    End Sub
    Private Sub List_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.MouseEnter
        ' Repaints only when the mouse has left the list since the last repaint.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then saleslist.Refresh() : rf = 0
        saleslist.Focus()
        ' helpbox shows the Tag text of the control under the mouse, as in the other hover
        ' handlers.
        helpbox.Text = sender.tag
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        '
        '   return to main menu
        '
        listForm.Show()
        ' The form is hidden, not closed, so its list, sort and position remain when it is shown
        ' again.
        Hide()
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        '
        ' Set the window height and width
        '
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 967

            saleslist.Focus()
        Else
            If Me.Height < 710 And Me.Width < 960 Then
                Me.Height = 718
                Me.Width = 976
            Else

                Me.WindowState = FormWindowState.Maximized

            End If

            saleslist.Focus()
        End If

    End Sub
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        texitbut_Click(0, e)
    End Sub
    ''' <summary>
    ''' Shows the full-list totals in lavender, replacing the selection totals that taggedbut_Click
    ''' shows.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click

        profLabel.BackColor = Color.Lavender
        GpLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        profLabel.Text = Format(SlistProf, "currency")
        GpLabel.Text = Format(SlistGP, "c")
        totLabel.Text = Format(SlistTot, "currency")
        saleslist.Select()
    End Sub
    ''' <summary>
    ''' Sums only the selected rows, using the same zero-cost rule as the full totals, and shows
    ''' them in yellow; subSlistTot is the running profit plus GP. printlist prints these subtotals
    ''' when it prints only the selected rows.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click

        profLabel.BackColor = Color.Yellow
        GpLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0
        subSlistTot = 0
        subSlistGP = 0
        subSlistProf = 0
        ' SelectedIndices start at 0, so each selected row is read from temp0(I + 1).
        For Each I In saleslist.SelectedIndices
            tax = Val(temp0(I + 1).cost0) * (Val(temp0(I + 1).tax0) / 100)

            If Val(temp0(I + 1).cost0) <> 0 Then
                subSlistProf = subSlistProf + (Val(temp0(I + 1).cost0) * Val(temp0(I + 1).Qty0))                '               profit
                subSlistGP = subSlistGP + (tax * Val(temp0(I + 1).Qty0))
                subSlistTot = subSlistProf + subSlistGP
            End If
        Next I
        profLabel.Text = Format(subSlistProf, "currency")
        GpLabel.Text = Format(subSlistGP, "c")                                                          'gp
        totLabel.Text = Format(subSlistTot, "currency")
        saleslist.Select()
    End Sub
    Private Sub Listall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saleslist.Click
        ' A plain click in the list returns the labels to the full totals.
        nottagbut_Click(0, e)
    End Sub
    Private Sub Listall_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saleslist.DoubleClick
        nottagbut_Click(0, e)
        ' A double-click opens the selected row's order through LoadIvbut_Click, which makes its
        ' own checks.
        LoadIvbut_Click(0, e)
    End Sub
    Private Sub List_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles saleslist.KeyDown
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then LoadIvbut_Click(0, e)
        ' The arrow keys clear the type-ahead buffer, so the next typed key starts a new search.
        If e.KeyData = Keys.Up Then keysfind = ""
        If e.KeyData = Keys.Down Then keysfind = ""
    End Sub
    Private Sub saleslist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles saleslist.KeyPress
        '
        'this is a routine to search the text as it is entered from the Keyboard
        '
        '
        ' check input
        '
searchagain:
        ' Type-ahead search on part number. Printable keys are added to keysfind, and the first
        ' row whose partnum0 starts with it is selected, ignoring case; any other key clears the
        ' buffer.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If
        '
        '
        'enter the search text
        '
        keysfind = keysfind + e.KeyChar
        '
        ' lets look
        '
        For I = 1 To tempENDI
            ' Rows are scanned in their current sorted order, so the match is the first one in
            ' list order.
            If UCase(Mid(temp0(I).partnum0, 1, Len(keysfind))) = UCase(keysfind) Then
                Slistnum = I
                repeat = 0
                Exit For
            End If
        Next I
        '
        'found a match
        '
        If I = tempENDI + 1 Then
            '
            ' no match found
            ' 
            If repeat = 1 Then
                ' repeat = 1 means this search already restarted from the single key, so it gives
                ' up here.
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            ' On a first failure the search beeps and restarts with an empty buffer, so it retries
            ' with only this key; for a buffer "AB" and the key "X" with no "ABX", it retries with
            ' "X".
            Beep()
            keysfind = ""
            repeat = 1
            GoTo searchagain
        End If
        '
        '  a match found set flags
        '
        e.KeyChar = Chr(0)
        ' Selects the match alone, switching MultiSelect off for the same reason as in
        ' resetlistall.
        Slistindex = Slistnum - 1
        saleslist.MultiSelect = False
        saleslist.Items(Slistindex).Focused = True
        saleslist.Items(Slistindex).Selected = True
        saleslist.EnsureVisible(Slistindex)
        saleslist.Focus()
        saleslist.MultiSelect = True
    End Sub
    Private Sub LoadIvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadIvbut.Click
        '
        ' lookup the Pre and invoice numbers
        '
        saleslist.Select()
        ' Only one uncollated row can be opened, since a merged row may hold lines from several
        ' orders.
        If listtype = 4 Then MsgBox("Can not show Order in Collate mode ", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.SelectedIndices.Count > 1 Then MsgBox("More then one Item was Highlighted please reselect!", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        ' Outside collate mode, a row's linkQty0 holds its order number and spare0 the order's
        ' prefix; recnum keeps the row so it is refocused when the list is rebuilt.
        Slistindex = saleslist.SelectedIndices(0)
        Slistnum = Slistindex + 1
        recnum = Val(temp0(Slistnum).bin0)
        InvNumber = Val(temp0(Slistnum).linkQty0)
        Pre = temp0(Slistnum).spare0
        loadOrder(Pre, InvNumber)
        invreturn = 4
        ordTopForm.Show()
        Hide()
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        ' minimize screen
        '
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Shows each hovered control's Tag text in helpbox.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.MouseEnter, _
    Tminbut.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, LoadIvbut.MouseEnter, exitbut.MouseEnter, _
    helpBut.MouseEnter, NewBut.MouseEnter, helpbox.MouseEnter, quickBut.MouseEnter, allOpt.MouseEnter, _
     PartsOpt.MouseEnter, OtherOpt.MouseEnter, CollateCk.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter

        helpbox.Text = sender.tag
    End Sub
    '
    'Print list of Stock Items
    '
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        '
        ' Print List
        '
        saleslist.Select()
        If saleslist.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        CNT = 0

        ' With several rows selected, the user chooses: Yes returns 6, which keeps CNT at 6 so
        ' printlist prints only the selected rows, and No resets CNT to 0 for all rows.
        ' taggedbut_Click runs either way, giving the subtotals printed under CNT 6.
        If saleslist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" + vbCr + _
          "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If

        ' doctype 4 makes both the print and the export loops call printlist.
        doctype = 4
        '
        '  portrait or Landscape
        '
        printtype()                                                                               'print report
        Me.Activate()
    End Sub
    '
    ' page properties
    '
    Sub printtype()
101:    K = 0
        ' Shows the print panel of utilform; K, reset before the dialog, holds the choice made in
        ' it: 0 does nothing, 1 prints, 2 opens printer setup and then shows the dialog again, and
        ' 3 exports.
        P = 0
        utilform.viewbut.Visible = False
        utilform.condPrintbut.Visible = False
        utilform.PrintPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        Me.BringToFront()


        If K = 0 Then Exit Sub
        If K = 1 Then
            Me.Cursor = Cursors.WaitCursor
            ' The margins come from the company setup and are scaled by the same factor in both
            ' the print and export branches.
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ' J, pageNum and the totals are shared with printlist; J = 0 makes it start at the
            ' first row, and pageNum 1 is the first page.
            J = 0
            I = 0
            pageNum = 1                              'set page number
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            ' Print raises PrintDocument1_PrintPage once per page until printlist sets pageNum to
            ' 0.
            PrintDocument1.Print()
            start = 0
        End If
        If K = 2 Then
            Me.Cursor = Cursors.WaitCursor
            copys = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
            Me.Cursor = Cursors.Default
            ' After printer setup, the choice dialog is shown again.
            GoTo 101
        End If
        If K = 3 Then
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Me.BringToFront()
            If I = 0 Then Exit Sub


            ' The working directory is saved here so it can be restored once the export is set up.
            Dim CD = CurDir() & "\"
            Cursor = Cursors.WaitCursor

            Dim RareGraphicsExport As New RareFind.DigitalDocumentCreation.Graphics
            Dim g As New Printing.PrintGraphicsWrapper(RareGraphicsExport)
            RareGraphicsExport.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 1 Then RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            If I = 2 Then RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTML
            If I = 3 Then RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Word
            If I = 4 Then RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Image
            If I = 5 Then RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Excel

            RareGraphicsExport.SilentMode = False
            RareGraphicsExport.ShowPropertiesDialog = True
            On Error Resume Next
            ' Old files in this computer's documents folder can be deleted first, since each
            ' format writes to a fixed file name there; a failed delete is passed over by On Error
            ' Resume Next.
            If MsgBox("It is recommended to clear all old export files before doing a new Export" + vbCr + vbCr + "Press Yes to Clear Files", vbQuestion + vbYesNo, "Export") = vbYes Then
                Kill(NetPath + "documents\computer" & computer & "\*.*")
            End If

            '-------- Set the Output Format Properties --------


            '-------- Set the DOC Properties --------
            RareGraphicsExport.DOCProperties.Save.FileName = NetPath + "documents\computer" & computer & "\page.DOC"                                          '   set to Network Computer path directory!
            RareGraphicsExport.DOCProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.DOCProperties.Save.OpenFolder = True
            RareGraphicsExport.DOCProperties.Save.CreateNewFolder = False
            '-------- Set the HTML Properties --------
            RareGraphicsExport.HTMLProperties.Save.FileName = NetPath + "documents\computer" & computer & "\page.HTM"
            RareGraphicsExport.HTMLProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.HTMLProperties.Save.OpenFolder = True
            RareGraphicsExport.HTMLProperties.Save.CreateNewFolder = False

            RareGraphicsExport.HTMLProperties.ImageFolder = NetPath + "documents\computer" & computer & "\"
            RareGraphicsExport.HTMLProperties.Pages.AllPagesInSingleFile = False
            RareGraphicsExport.HTMLProperties.Pages.PageEndLines = True

            RareGraphicsExport.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False

            RareGraphicsExport.HTMLProperties.Navigator.ShowNavigator = False
            '-------- Set the Image Properties --------
            RareGraphicsExport.ImageProperties.Save.FileName = NetPath + "documents\computer" & computer & "\page.JPG"
            RareGraphicsExport.ImageProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.ImageProperties.Save.OpenFolder = True
            RareGraphicsExport.ImageProperties.Save.CreateNewFolder = False
            '-------- Set the PDF Properties --------
            RareGraphicsExport.PDFProperties.Save.FileName = NetPath + "documents\computer" & computer & "\Page.PDF"
            RareGraphicsExport.PDFProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.PDFProperties.Save.OpenFolder = True
            RareGraphicsExport.PDFProperties.Save.CreateNewFolder = False
            '-------- Set the XLS Properties --------
            RareGraphicsExport.ExcelProperties.Save.FileName = NetPath + "documents\computer" & computer & "\page.XLS"
            RareGraphicsExport.ExcelProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.ExcelProperties.Save.OpenFolder = True
            RareGraphicsExport.ExcelProperties.Save.CreateNewFolder = False

            ' Same starting state as the print branch.
            J = 0
            I = 0
            pageNum = 1                              'set page number
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            RareGraphicsExport.BeginDoc()
            RareGraphicsExport.BeginPage()
            ChDir(CD)                                    ' start back at the current directory
            ' Each pass draws one page through printlist; while pages remain, the page is closed
            ' and a new one opened, and the last page is closed after the loop.
            Do While pageNum <> 0
                If doctype = 4 Then printlist(g)
                If pageNum > 0 Then
                    RareGraphicsExport.EndPage()
                    RareGraphicsExport.BeginPage()
                End If
            Loop
            Focus()

            RareGraphicsExport.EndPage()
            RareGraphicsExport.EndDoc()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    '
    ' print main list
    '
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72, 0.72) ' Mono's printer page counts points, the layout 1/100 inch

        On Error Resume Next
        ' HasMorePages follows pageNum, which printlist sets to 0 after the last row or on an
        ' error.
        If doctype = 4 Then printlist(e)
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Focus()                                                                              'bring back the form name
    End Sub
    '
    '    print Header box
    '
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)

        ' Draws the page header inside a filled box offset by w: the title in 16-point bold is
        ' centred on x = w + 390, then in 8 point the first HEAD0 line and the date go along the
        ' bottom of the box and the page number at its top left.
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray

        PrintRectangle(e, 25 + w, 10, 720, 48, 0, 5)             '  top box
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Dim lw As Integer = TextWidth(e, captions)                                                          '   title
        PrintText(e, captions, w + 390 - lw / 2, 18, True)
        PFontSize = 8
        PFontBold = False

        captions = Trim(HEAD0(1).textdata0)
        PrintText(e, captions, w + 35, 42, True)
        captions = Format(Now, "Long Date")
        PrintText(e, captions, w + 735, 42, False)
        captions = "PAGE" + Str(pageNum)
        PrintText(e, captions, w + 35, 11, True)
    End Sub
    '
    ' print Parts list
    '
    Sub printlist(ByVal e As Object)

        ' Draws one page: the header, the column titles, then rows from J on until T passes 1050,
        ' followed by either a continuation note or the totals. J and pageNum persist between
        ' calls, which is how the next call resumes; the page that runs out of rows sets pageNum
        ' to 0 to end the run.
        Dim I As Integer
        Dim T As Integer
        Dim txt As String

        ' J = 0 is the reset state set by printtype; rows are numbered from 1.
        If J = 0 Then J = 1
        On Error GoTo Handler
        Rub = toplabel.Text
        ' The title is prefixed when only the selected rows are printed.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        I = 5
        T = 70
        txt = "Part/Barcode"
        PrintText(e, txt, 10, T, True)
        txt = "Description"
        PrintText(e, txt, 200, T, True)
        txt = "Unit Buy+Tax"
        PrintText(e, txt, 376, T, True)
        txt = "Quantity"
        PrintText(e, txt, 475, T, True)
        txt = "Total+Tax"
        PrintText(e, txt, 550, T, True)
        ' The last two headings follow the collate option, matching the columns PrintListLine
        ' prints.
        If CollateCk.Checked Then
            txt = "Tax"
            PrintText(e, txt, 640, T, True)
            txt = "ExTax Total"
            PrintText(e, txt, 685, T, True)
        Else
            txt = "Order"
            PrintText(e, txt, 634, T, True)
            txt = "Date"
            PrintText(e, txt, 710, T, True)
        End If
        T = T + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, T, 765, T)                                                                         'print under the headings
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        T = T + 5
        PFontSize = 8                                                                                     'printing font
        'there are two setups here because we are printing a selection of parts if selected from the list

        'when CNT is 6 only the selected parts are printed
        If CNT = 6 Then
            While J <= tempENDI
                ' J is advanced before the jump so the next page starts after the row just
                ' printed; unselected rows are stepped over without printing.
                If saleslist.Items(J - 1).Selected Then PrintListLine(e, T, J) : If T > 1050 Then J = J + 1 : pageNum += 1 : GoTo fincheck
                J = J + 1
            End While
        Else
            While J <= tempENDI
                PrintListLine(e, T, J) : J = J + 1 : If T > 1050 Then pageNum += 1 : GoTo fincheck
            End While

        End If

        ' Reached only after every row has been printed.
        T = T + 5
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)                                               '     bottom of box/page
        PDrawWidth = 1
        pageNum = 0                                                              '   last page/end print run
fincheck:

        PDrawWidth = 1
        ' The column rules run from the heading line at 90 down to T, the bottom of this page's
        ' rows.
        PrintLine(e, 0, 90, 0, T)                                 '               print box
        PDrawWidth = 0.25
        PrintLine(e, 380, 90, 380, T)
        PrintLine(e, 455, 90, 455, T)
        PrintLine(e, 535, 90, 535, T)
        PrintLine(e, 625, 90, 625, T)
        PrintLine(e, 680, 90, 680, T)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)

        ' A full page ends with a note and leaves the totals for the final page.
        If pageNum > 0 Then                                                      '     more data to print
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 10
            txt = "*** MORE ON NEXT PAGE ***"
            PrintText(e, txt, 5, T, True)
            Exit Sub
        End If
        PrintLine(e, 0, T, 765, T)                                                   '       print under box
        PDrawWidth = 0.25
        T = T + 10
        PFontBold = True
        ' Selected-only printing uses the subtotals from taggedbut_Click; otherwise the full-list
        ' totals are printed.
        If CNT = 6 Then
            txt = Format(subSlistTot, "currency")
            PrintText(e, txt, 623, T, False)                                           '      Total Sold
            txt = Format(subSlistProf, "currency")
            PrintText(e, txt, 763, T, False)                                           '    profit
            ' A GP above 9999 is drawn 12 lower than the other totals.
            If subSlistGP > 9999 Then T = T + 12
            txt = Format(subSlistGP, "c")
            PrintText(e, txt, 678, T, False)                                             '     gp 
        Else

            txt = Format(SlistTot, "currency")
            PrintText(e, txt, 623, T, False)                                           '      Total Sold
            txt = Format(SlistProf, "currency")
            PrintText(e, txt, 763, T, False)                                           '    profit
            If SlistGP > 9999 Then T = T + 12
            txt = Format(SlistGP, "c")
            PrintText(e, txt, 678, T, False)                                             '     gp 
        End If
        PFontBold = False
        Exit Sub
Handler:
        ' Any drawing error is reported with the row number, and setting pageNum to 0 ends the run
        ' so both print loops stop.
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0

    End Sub
    '
    '
    '
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        ' Prints temp0(AC) at height T and moves T down by 13; T is ByRef so printlist sees the
        ' new position and can detect a full page.
        Dim Rub As String
        If Trim(temp0(AC).FileName0) <> "" Then

            Rub = Trim(temp0(AC).partnum0)
            PrintText(e, Rub, 7, T, True)
            TextLongprint(e, Trim(temp0(AC).partname0), 255, 125, T, 1, 0, 0)

        Else
            Rub = Trim(temp0(AC).partnum0 + temp0(AC).partname0)
            PrintText(e, Rub, 7, T, True)
        End If

        ' Uses the same tax-inclusive unit and line prices as the on-screen list.
        tax = Val(temp0(AC).cost0) * (Val(temp0(AC).tax0) / 100)               '       tax
        Rub = Format(Val(temp0(AC).cost0) + tax, "currency")                                  '        line cost
        PrintText(e, Rub, 455, T, False)
        Rub = Trim(temp0(AC).Qty0)
        PrintText(e, Rub, 532, T, False)
        Rub = Format((Val(temp0(AC).cost0) + tax) * Val(temp0(AC).Qty0), "currency")
        PrintText(e, Rub, 623, T, False)

        ' Collate mode prints the stored tax and ex-tax totals; otherwise it prints the order
        ' number and the rearranged date, as RetrieveVirtualItem shows them.
        If CollateCk.Checked Then
            Rub = Format(Val(temp0(AC).linkQty0), "c")
            PrintText(e, Rub, 678, T, False)
            Rub = Format(Val(temp0(AC).TotQtyRecv0), "c")
            PrintText(e, Rub, 763, T, False)

        Else
            Dim x As Double
            x = Val(temp0(AC).linkQty0)
            Rub = temp0(AC).spare0 + x.ToString
            PrintText(e, Rub, 673, T, False)
            Rub = Mid(temp0(AC).TotQtyRecv0, 7, 2) + "-" + Mid(temp0(AC).TotQtyRecv0, 5, 2) + "-" + Mid(temp0(AC).TotQtyRecv0, 1, 4)
            PrintText(e, Rub, 695, T, True)
        End If
        T = T + 13
    End Sub
    Private Sub List_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles saleslist.MouseDoubleClick
    End Sub

    Private Sub List_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles saleslist.MouseClick
        ' A right click opens the row's order, like Enter or a double-click.
        If e.Button = MouseButtons.Right Then LoadIvbut_Click(" ", e)
    End Sub
    '
    '  Help
    '
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        '
        ' load help page
        '
        loadhelp("orperch.htm")
    End Sub

    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '
        'this is a routine to read for just function keys
        '
        '
        ' just looking for function keys this 
        '
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        ' SuppressKeyPress keeps Escape and F1 from also reaching the focused control.
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub
    ' exit setup
    Private Sub List_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.MouseLeave
        ' Marks the list for a repaint on the next mouse entry.
        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    Private Sub exitbut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Enter, _
           Tminbut.Enter, NewBut.Enter, quickBut.Enter, _
           texitbut.Enter, tmaxbut.Enter, exitbut.Enter, LoadIvbut.Enter, helpBut.Enter, taggedbut.Enter, nottagbut.Enter

        helpbox.Text = sender.tag
    End Sub
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GpLabel.MouseEnter, _
        profLabel.MouseEnter, totLabel.MouseEnter

        helpbox.Text = sender.tag
    End Sub
    Private Sub allOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allOpt.Click, _
                   PartsOpt.Click, OtherOpt.Click, CollateCk.Click
        ' Collate is enabled only while Parts is chosen and is unchecked otherwise; the list is
        ' then rebuilt for the new choice.
        If PartsOpt.Checked Then
            CollateCk.Enabled = True
        Else
            CollateCk.Enabled = False
            If CollateCk.Checked Then CollateCk.Checked = False
        End If

        salesForm_VisibleChanged(sender, e)
    End Sub
    Private Sub quickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quickBut.Click
        '
        ' pass through to Order screen
        '
        saleslist.Select()
        ' Shows ordform without loading an order from this list.
        ordform.Show()
        Hide()
    End Sub
    Private Sub NewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBut.Click
        '
        ' pass through to Order screen
        '

        saleslist.Select()
        ' Starts a new order through ordform's add handler, then hides this form.
        ordform.addbut_Click(sender, e)
        Hide()

    End Sub
End Class
