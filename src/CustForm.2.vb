' Drives a window listing name records, labelled as suppliers in its messages. On load it copies
' the stored find flags into checkboxes and places its panels. Each time the window is shown it
' reloads the name file and setup record, fills in default field labels, rebuilds the salesperson
' combo and refreshes the list. The ListView runs in virtual mode and builds each row on request
' from the shared 1-based array custtemparay0, which holds custtempendi rows; resetlistall sorts
' that array by column csort and reselects the row holding custrecnum. The column-click, add,
' change and exit handlers all work through these shared globals.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class custForm
	Inherits System.Windows.Forms.Form

	Private Sub custForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = CurDir() & "\ Orders - " & bizName
		' A stored flag of "1" ticks its checkbox; any other value, blank included, clears it. The
		' same rule repeats for each find field below.
		If CompSetup0.findFirstName0 = "1" Then
			FirstCk.Checked = True
		Else
			FirstCk.Checked = False
		End If
		If CompSetup0.findName0 = "1" Then
			NameCk.Checked = True
		Else
			NameCk.Checked = False
		End If
		If CompSetup0.findAddress0 = "1" Then
			AddCk.Checked = True
		Else
			AddCk.Checked = False
		End If
		If CompSetup0.findCity0 = "1" Then
			cityCk.Checked = True
		Else
			cityCk.Checked = False
		End If
		If CompSetup0.findPostCode0 = "1" Then
			PostCk.Checked = True
		Else
			PostCk.Checked = False
		End If
		If CompSetup0.findPhone0 = "1" Then
			PhCk.Checked = True
		Else
			PhCk.Checked = False
		End If
		If CompSetup0.findContact0 = "1" Then
			ContactCk.Checked = True
		Else
			ContactCk.Checked = False
		End If
		If CompSetup0.findSpare0 = "1" Then
			SpareCk.Checked = True
		Else
			SpareCk.Checked = False
		End If
		
		
		If CompSetup0.findCode0 = "1" Then
			CodeCk.Checked = True
		Else
			CodeCk.Checked = False
		End If
		
		If CompSetup0.findmob0 = "1" Then
			MobCk.Checked = True
		Else
			MobCk.Checked = False
		End If
		If CompSetup0.findemail0 = "1" Then
			EmailCk.Checked = True
		Else
			EmailCk.Checked = False
		End If
		' Panel positions are fixed pixel values and are reapplied on every load.
		notePanel.Top = 243
		notePanel.Left = 363
		findPanel.Top = 157
		findPanel.Left = 276
		newIvPanel.Top = 157
		newIvPanel.Left = 306
	End Sub


	Public Sub custForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		If Me.Visible = False Then
			' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
			If Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
			Exit Sub
		End If
		' Mono's ShowDialog disables every open form, this one too when it was shown and hidden before.
		If Modal Then Enabled = True
		' Loadcust reruns only when H, as filled by loadone, exceeds custendi. For example, H 120
		' against custendi 118 reloads the file, so records added since the last load appear.
		loadone("SNamedata.bw1", H, 0, 0, custln)
		If H > custendi Then
			Loadcust("SNamedata.bw1", custendi, custln)
		End If
		loadone("AllSetup.fil", 0, 1, 6, SUln)
		' A blank label name is replaced with a default and written back at once. Each default
		' saves the setup record separately.
		If Trim(AllSetup0.OrdCodeName0) = "" Then
			AllSetup0.OrdCodeName0 = "     Code Field"
			saveone("AllSetup.fil", 0, 1, 6, SUln)
		End If
		If Trim(AllSetup0.OrdSpareName0) = "" Then
			AllSetup0.OrdSpareName0 = "    Spare field"
			saveone("AllSetup.fil", 0, 1, 6, SUln)
		End If
		CodeLabel.Text = Trim(AllSetup0.OrdCodeName0)
		spareLabel.Text = Trim(AllSetup0.OrdSpareName0)
		
		salesCombo.Items.Clear()
		' User slots 1 to 50 are all listed, empty ones included, so combo index plus one always
		' equals the user slot.
		For I = 1 To 50
			salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
		Next 
		' listPanel stays disabled while finddatasub and resetlistall rebuild the list, and is
		' enabled again only after both finish.
		listPanel.Visible = True
		listPanel.Enabled = False
		totalPanel.Visible = True
		listPanel.Visible = True
		CountLabel.Text = Str(custtempendi)
		' List types 2 and 3 are the modes that exit to ordTopForm and listForm. In those modes
		' the three invoice and list buttons are disabled.
		If custlisttype = 2 Or custlisttype = 3 Then
			LNotPaid.Enabled = False
			LastInvBut.Enabled = False
			listbut.Enabled = False
		Else
			LNotPaid.Enabled = True
			LastInvBut.Enabled = True
			listbut.Enabled = True
		End If
		finddatasub()
		resetlistall()
		listPanel.Enabled = True
		custlist.Focus()
		Timer1.Enabled = True
	End Sub
	
    ''' <summary>
    ''' Focuses the row whose record number equals custrecnum. If no row matches, the old
    ''' custlistnum is kept, reset to 1 when it is 0 or past the row count. On Error Resume Next
    ''' makes any failing line be skipped, and execution carries on with the next one.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next
        If custlistnum = 0 Or custlistnum > custtempendi Then
            custlistnum = 1
        End If

        custlist.BeginUpdate()
        If custtempendi > 1 Then
            ' ArraySort works on an Array, so the typed array goes through an Array variable and
            ' is assigned back. Only slots 1 to custtempendi are sorted, and the sort is skipped
            ' for zero or one row.
            Dim tmpArray As Array = custtemparay0
            ArraySort(tmpArray, csort, 1, custtempendi)
            custtemparay0 = tmpArray
        End If

        For I = 1 To custtempendi
            If custrecnum = Val(custtemparay0(I).custnum0) Then
                custlistnum = I
                Exit For
            End If
        Next
        custlist.VirtualListSize = custtempendi
        ' If custrecnum is found in slot 5, custlistnum becomes 5 and the ListView index becomes
        ' 4.
        custlistindex = custlistnum - 1
        ' MultiSelect is turned off while the row is selected, so that row is the only one left
        ' selected, then turned back on.
        custlist.MultiSelect = False
        custlist.Items.Item(custlistindex).Focused = True
        custlist.Items.Item(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True
        custlist.EndUpdate()
        CountLabel.Text = Str(custtempendi)
        custlist.Focus()
    End Sub

    Private Sub custlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem
        ' ItemIndex is 0-based and the array is 1-based, so row 0 reads slot 1.
        e.Item = New ListViewItem(Format(Val(custtemparay0((e.ItemIndex + 1)).custnum0), "0"))
        e.Item.ForeColor = RGB(64, 0, 0)
        ' Rows with even 1-based numbers are white. Odd rows are cream in the normal list and pink
        ' while CUSTfindList is nonzero.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
			e.Item.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
		Else
			If CUSTfindList = 0 Then
				e.Item.BackColor = System.Drawing.Color.FromArgb(250, 245, 220)
			Else
				e.Item.BackColor = System.Drawing.Color.FromArgb(255, 225, 225)
			End If
		End If
		' A LINK0 value above 1 puts "#" before the name; other rows get two spaces so the names
		' stay aligned.
		If Val(custtemparay0((e.ItemIndex + 1)).LINK0) > 1 Then
			e.Item.SubItems.Add("#" & " " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
		Else
			e.Item.SubItems.Add("  " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
		End If
		e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).contact0))
		e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).add0) & " " & Trim(custtemparay0((e.ItemIndex + 1)).city0) & " " & Trim(custtemparay0((e.ItemIndex + 1)).post0))
		e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).Dadd0) & " " & Trim(custtemparay0((e.ItemIndex + 1)).Dcity0) & " " & Trim(custtemparay0((e.ItemIndex + 1)).Dpost0))
        e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).email0))
        e.Item.SubItems.Add(Format(Val(custtemparay0((e.ItemIndex + 1)).pointBAL0), "c"))
        e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).rate0))
        e.Item.SubItems.Add(Trim(custtemparay0((e.ItemIndex + 1)).term0) & Trim(custtemparay0((e.ItemIndex + 1)).md0))
        ' The last column shows the row's 1-based position after sorting.
        e.Item.SubItems.Add(Str((e.ItemIndex + 1)))
    End Sub

    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick
        If custlist.Items.Count = 0 Then Exit Sub
        ' Drops the first character of the old sort column's header, which is the "*" added below,
        ' then marks the clicked column.
        custlist.Columns.Item(csort).Text = Mid(custlist.Columns.Item(csort).Text, 2, Len(custlist.Columns.Item(csort).Text) - 1)
        csort = e.Column
        custlist.Columns.Item(csort).Text = "*" & custlist.Columns.Item(csort).Text
        custlistindex = If(custlist.FocusedItem Is Nothing, 0, custlist.FocusedItem.Index)
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = If(custlist.FocusedItem Is Nothing, 0, custlist.FocusedItem.Index)
        ' The focused row's record number is kept so that resetlistall reselects the same record
        ' after the re-sort. A value of 0 becomes 1.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then
            custrecnum = 1
        End If
        resetlistall()
    End Sub

    
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
		exitbut_Click(0, e)
	End Sub
	
	''' <summary>
	''' A maximized window returns to 1020 by 718. A normal window smaller than about 1010 by 710 is
	''' enlarged to that size; otherwise it is maximized.
	''' </summary>
	Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
		If WindowState = System.Windows.Forms.FormWindowState.Maximized Then
			WindowState = System.Windows.Forms.FormWindowState.Normal
			Me.Height = 718
			Me.Width = 1020
			custlist.Focus()
		Else
			If Me.Height < 710 And Me.Width < 1010 Then
				Me.Height = 718
				Me.Width = 1020
			Else
				WindowState = System.Windows.Forms.FormWindowState.Maximized
			End If
			custlist.Focus()
		End If
	End Sub
	
	Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
		' Leaving a find list clears find mode and rebuilds the full list instead of closing the
		' window.
		If CUSTfindList > 0 Then
			CUSTfindList = 0
			subfind = 0
			custForm_VisibleChanged(0, e)
			Exit Sub
		End If
		' List type 2 reloads the record named by IvTopRec0.Actnum0 before returning to
		' ordTopForm. Type 3 clears custrecnum and returns to listForm. Any other type returns to
		' ordform.
		If custlisttype = 2 Then
			custrecnum = Val(IvTopRec0.Actnum0)
			loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
			ordTopForm.Show()
			Me.Hide()
			Exit Sub
		End If
		If custlisttype = 3 Then
			custrecnum = 0
			listForm.Show()
			Me.Hide()
			Exit Sub
		End If
		ordform.Show()
		Me.Hide()

	End Sub


    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        custlist.Select()
        ' CUSTNEW 1 marks the input form's record as new. Savenewcust writes a record before the
        ' form opens, and custendi moves only if H comes back nonzero.
        CUSTNEW = 1
        H = custendi
        Savenewcust("SNamedata.bw1", H, custrecnum, custln)
        If H = 0 Then ' check if recorded has been saved eg. Hi is not zero
            MsgBox("file full 20000 records")
            Exit Sub            'record not saved so no room
        Else
            custendi = H            ' if hi not zero reset the file end to new end
        End If
        custInputForm.ShowDialog()
        Me.BringToFront()
    End Sub
    
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' Changing a record needs exactly one row that is both focused and selected.
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Supplier Clicked was not Highlighted with Focus.(Note click on text not blank spaces)" & Chr(13) & "Please Click and Highlight the Supplier Even if it looks ok.", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Supplier was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Record numbers below 2 are refused.
        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        ' MsgBox style 64+1 shows an information icon with OK and Cancel; Cancel returns 2 and
        ' abandons the change.
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", 64 + 1)
            If I = 2 Then Exit Sub
        End If

        ' The lock tag is set and saved before the memo and note files are read for the same
        ' record number. CUSTNEW 0 then opens the input form in edit mode.
        custrec0.locktag0 = "1"
        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
        loadone("SNameNote.bw1", 0, custrecnum, 12, 2000)
        CUSTNEW = 0
        custInputForm.ShowDialog()
        Me.BringToFront()
    End Sub

End Class
