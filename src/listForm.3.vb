' Builds the invoice list form's virtual ListView over the 1-based IvAray0 array, holding at most
' IvArayEndi records, and keeps the focused row, sort column and total labels in step with it.
' resetlistall sorts the array by the column in sort, finds the record named by InvNumber and Pre,
' sets the virtual size and reselects that row. Column clicks and type-ahead first store the
' focused record in InvNumber and Pre, then call resetlistall so the same record stays selected
' after the reorder. RetrieveVirtualItem builds each row on demand, taggedbut sums the selected
' rows, and clicks or key presses in the list restore the whole-list totals.
Imports RareFind.DigitalDocumentCreation
Imports System.Runtime.InteropServices


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub resetlistall()
        ' Any runtime error in this method makes execution continue with the next statement
        ' instead of stopping the refresh.
        On Error Resume Next
        LoadingLabel.Visible = True
        LoadingLabel.Text = " Sorting List "
        LoadingLabel.Refresh()

        Me.Cursor = Cursors.WaitCursor

        ' A remembered position of 0 or past the end falls back to the first record, so the
        ' selection below has a row to use when no match is found.
        If listallnum = 0 Or listallnum > IvArayEndi Then listallnum = 1

        Listall.BeginUpdate()

        ' ArraySort gets the array, the current sort column and the range 1 to IvArayEndi, and is
        ' skipped when there are not at least two records.
        If IvArayEndi > 1 Then ArraySort(IvAray0, sort, 1, IvArayEndi)

        ' After the reorder, this finds the new position of the record last remembered in
        ' InvNumber and Pre; with no match listallnum keeps its clamped value.
        For I = 1 To IvArayEndi
            If InvNumber = Val(IvAray0(I).recordnum0) And Pre = IvAray0(I).IPre0 Then
                listallnum = I
                Exit For
            End If
        Next I

        ' In virtual mode the rows are built on demand by Listall_RetrieveVirtualItem, so setting
        ' the size is enough to show the reordered array.
        Listall.VirtualListSize = IvArayEndi
        ' The ListView is 0-based and IvAray0 is 1-based, so array position 5 is row index 4.
        listallindex = listallnum - 1

        ' Multiselect is off while the target row is focused, selected and scrolled into view, and
        ' is turned back on afterwards.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

        ' Lavender labels show whole-list totals; taggedbut_Click turns them yellow for the totals
        ' of the selection.
        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Me.Cursor = Cursors.Default
        LoadingLabel.Visible = False
        LoadingLabel.Refresh()
        Listall.EndUpdate()
        ' Listall_KeyDown turns this timer off for any key other than Up or Down.
        Timer1.Enabled = True

    End Sub

    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem

        ' e.ItemIndex is 0-based, so every lookup adds 1 to reach the array record.
        e.Item = New ListViewItem(IvAray0(e.ItemIndex + 1).ArayRecNum0)
        taglink = "    "

        ' Status N shows as an order and R as a return; hiretag0 "O" picks the OD label and a
        ' warning colour.
        If IvAray0(e.ItemIndex + 1).Stat0 = "N" Then
            If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                listage = "Order"
                e.Item.ForeColor = Color.Navy
            Else
                listage = "Order-OD"
                e.Item.ForeColor = Color.Firebrick
            End If
        End If

        If IvAray0(e.ItemIndex + 1).Stat0 = "R" Then

            If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                listage = "Return"
                e.Item.ForeColor = Color.LimeGreen
            Else
                listage = "Return-OD"
                e.Item.ForeColor = Color.Red
            End If
        End If

        If IvAray0(e.ItemIndex + 1).Stat0 = "P" Then
            listage = "Filled"
            e.Item.ForeColor = ordModule.RGB(32, 32, 32)
        End If

        If IvAray0(e.ItemIndex + 1).Stat0 = "C" Then
            listage = "Credited"
            e.Item.ForeColor = Color.Green
        End If

        ' Rows alternate two pale blues by 1-based position, and a record neither printed nor
        ' emailed is shown in yellow instead.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(247, 250, 255)
        Else
            e.Item.BackColor = Color.FromArgb(235, 245, 255)
        End If

        If IvAray0(e.ItemIndex + 1).printStat0 = "0" And IvAray0(e.ItemIndex + 1).sentEmail0 = "0" Then
            e.Item.BackColor = Color.LightGoldenrodYellow
        End If

        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IPre0) & Val(IvAray0(e.ItemIndex + 1).recordnum0).ToString)

        ' A record with a linked account number gets "# " before both its account number and its
        ' name.
        If Val(IvAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then
            taglink = "# "
        Else
            taglink = "  "
        End If

        e.Item.SubItems.Add(taglink & Val(IvAray0(e.ItemIndex + 1).Actnum0).ToString)
        e.Item.SubItems.Add(taglink & Trim(IvAray0(e.ItemIndex + 1).name0) & "  " & Trim(IvAray0(e.ItemIndex + 1).first0))
        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).md0 & "-" & IvAray0(e.ItemIndex + 1).term0))
        ' crdate0 is read as YYYYMMDD and shown as DD-MM-YYYY, followed by time0.
        e.Item.SubItems.Add(Trim(Mid(IvAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 1, 4)) & "  " & IvAray0(e.ItemIndex + 1).time0)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IDay0 & "-" & IvAray0(e.ItemIndex + 1).IMonth0 & "-" & IvAray0(e.ItemIndex + 1).IYear0))

        ' Printed takes precedence over Emailed, and a record with both flags shows Email+Print.
        taglink = " No "
        If IvAray0(e.ItemIndex + 1).sentEmail0 = "1" Then taglink = "Emailed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" Then taglink = "Printed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" And IvAray0(e.ItemIndex + 1).sentEmail0 = "1" Then taglink = "Email+Print"

        e.Item.SubItems.Add(taglink)
        If Val(IvAray0(e.ItemIndex + 1).PartPaid0) <> 0 Then
            taglink = "<"
        Else
            taglink = " "
        End If

        ' The balance shown is invTotal0 minus PartPaid0, marked with "<" when a part payment
        ' exists; a total of 120 with 20 paid shows 100 as currency followed by "<".
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0), "c") & taglink)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).job0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).contact0))

    End Sub
    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub

        ' The sorted column's header starts with "*"; this drops that first character before the
        ' marker moves to the clicked column.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

        ' Focused row index + 1 gives the array position; its record number and prefix are stored
        ' so resetlistall can reselect the same record after sorting.
        listallindex = If(Listall.FocusedItem Is Nothing, 0, Listall.FocusedItem.Index)
        listallnum = listallindex + 1

        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0

        resetlistall()
        Listall.Focus()

    End Sub

    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter

        ' Refreshes the list once when rf is 1 and windowsXP0 is "1", then clears rf so later
        ' mouse entries skip the refresh.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            Listall.Refresh()
            rf = 0
        End If

        If listPanel.Enabled Then Listall.Focus()

        ' The help box shows the Tag of whichever control raised the event.
        helpbox.Text = sender.tag

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click

        ' listreturn 3 returns to ordform and 2 to custForm, each clearing the flag; any other
        ' value returns to ordform and leaves listreturn unchanged.
        If listreturn = 3 Then
            listreturn = 0
            ordform.Show()
            Me.Hide()
        ElseIf listreturn = 2 Then
            listreturn = 0
            custForm.Show()
            Me.Hide()

        Else
            ordform.Show()
            Me.Hide()
        End If

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        ' Restoring from maximised also resets the window to 1024 by 718.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 1024
            Listall.Focus()

        Else
            ' A window smaller than the default in both height and width is first grown to 1024 by
            ' 718, and only a window at least as large in either dimension is maximised.
            If Me.Height < 710 And Me.Width < 1010 Then
                Me.Height = 718
                Me.Width = 1024
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            Listall.Focus()
        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click

        texitbut_Click(0, e)
    End Sub

    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click

        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Listall.Focus()

    End Sub

    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        ' tags the selected items

        NotPaidLabel.BackColor = Color.Yellow
        PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow

        I = 0

        sublisttot = 0
        sublistNPaid = 0
        sublistpaid = 0

        ' The loop variable receives 0-based ListView indices, hence the I + 1 on each array
        ' lookup.
        For Each I In Listall.SelectedIndices

            sublisttot += CDec(Val(IvAray0(I + 1).invTotal0))

            ' Status P counts the whole total as paid; other records count PartPaid0 as paid and
            ' the remainder as unpaid, so a P record of 50 plus another of 80 with 30 paid gives
            ' total 130, paid 80, not paid 50.
            If IvAray0(I + 1).Stat0 = "P" Then
                sublistpaid += CDec(Val(IvAray0(I + 1).invTotal0))
            Else
                sublistpaid += CDec(Val(IvAray0(I + 1).PartPaid0))
                sublistNPaid += CDec(Val(IvAray0(I + 1).invTotal0) - Val(IvAray0(I + 1).PartPaid0))

            End If

        Next

        NotPaidLabel.Text = Format(sublistNPaid, "currency")
        PaidLabel.Text = Format(sublistpaid, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()

    End Sub

    Private Sub Listall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.Click

        ' Any click in the list restores the whole-list totals, dropping a selection subtotal.
        nottagbut_Click(0, e)

    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.DoubleClick

        nottagbut_Click(0, e)
        ' A double-click leads to showbut_Click only for a single selection and only when
        ' listPanel is enabled.
        If Listall.SelectedIndices.Count < 2 Then
            If listPanel.Enabled Then showbut_Click(0, e)
        End If

    End Sub

    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown

        nottagbut_Click(0, e)

        If e.KeyData = Keys.Enter Then If listPanel.Enabled Then showbut_Click(0, e)

        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub listall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress

RetryFind:
        ' A control or non-ASCII character clears the type-ahead text and ends the search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If

        ' Type-ahead matches against column 1, so the list is first re-sorted by that column while
        ' keeping the focused record selected.
        If sort <> 1 Then

            Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
            sort = 1
            Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

            listallindex = If(Listall.FocusedItem Is Nothing, 0, Listall.FocusedItem.Index)
            listallnum = listallindex + 1

            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0

            resetlistall()
            Listall.Focus()

        End If

        ' Characters build up in keysfind, and each press searches again from the first record.
        keysfind = keysfind & e.KeyChar

        For I = 1 To IvArayEndi
            ' Compares the typed text case-insensitively with the start of the prefix followed by
            ' the record number, so "ab1" matches prefix "AB" with number "123".
            If Mid(UCase(IvAray0(I).IPre0 & IvAray0(I).recordnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                listallnum = I
                repeat = 0
                Exit For
            End If
        Next

        If I = IvArayEndi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If

            ' On a first miss the buffer is cleared and the search is retried with only the
            ' character just typed; if that also misses, the second branch above beeps and stops.
            Beep()
            keysfind = ""
            repeat = 1
            GoTo RetryFind
        End If

        ' Setting KeyChar to the null character suppresses the ListView's own handling of the
        ' typed key.
        e.KeyChar = ChrW(0)

        listallindex = listallnum - 1

        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

    End Sub

    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PHBox.MouseEnter, exitbut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, _
        bookBox.MouseEnter, Mobbox.MouseEnter, newIvBut.MouseEnter, copyIvBut.MouseEnter, findBox.MouseEnter, _
        salesbut.MouseEnter, printBut.MouseEnter, showbut.MouseEnter, nottagbut.MouseEnter, OkAllBut.MouseEnter, _
        Ok20But.MouseEnter, AllActBut.MouseEnter, taggedbut.MouseEnter, OneActBut.MouseEnter, helpBut.MouseEnter, OkTopBut.MouseEnter, _
        helpbox.MouseEnter, ExitListSetupBut.MouseEnter

        helpbox.Text = sender.tag
    End Sub


    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click

        Listall.Select()

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If

        CNT = 0

        If Listall.SelectedIndices.Count > 1 Then

            ' Style 36 is a Yes/No box with a question icon, and 6 is the Yes result; CNT ends as
            ' 6 for Yes and as 0 otherwise.
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", 36, "More than one Item was selected")

            If CNT <> 6 Then CNT = 0

            ' The selection totals are recalculated and the labels turn yellow whenever more than
            ' one row is selected, whichever answer is given.
            taggedbut_Click(0, e)

        End If

        doctype = 4
        copys = 1

        printtype()

        Me.Activate()
        Me.BringToFront()
    End Sub

End Class
