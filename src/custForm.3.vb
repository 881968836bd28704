' Handles the supplier list's delete, single-level undelete, print and export buttons, plus hover
' help for the form's controls. Delete and print turn the highlighted list row into a record
' number through custtemparay0 and read that record with loadone. Delete and undelete write it
' back with saveone and then refresh the form through custForm_VisibleChanged. Printing sets
' doctype (1 for one supplier, 2 for the list) and calls printtype, which asks utilform for the
' output route. The printer and export paths both draw pages with Printcust or printlist, and
' those routines set pageNum to 0 when the document is finished.
Imports Order.ordmodule
Imports RareFind.DigitalDocumentCreation

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the highlighted supplier by blanking its stored slot. A copy of the record is kept
    ''' in custDEL0 and its number in custdelnum, so undeletebut can restore the last deletion only.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deletebut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        ' A row can hold focus without being selected, so the focused index might not match the
        ' row the user sees as highlighted; the delete stops rather than guess.
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Supplier Clicked was not Highlighted with Focus.  " & vbCr & _
            "Please Click and Highlight the Last Supplier Even if it looks ok.", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Supplier was selected", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' List rows start at 0 while custtemparay0 is read from 1. For example, focused row 2
        ' reads custtemparay0(3), and a custnum0 of "15" gives record 15.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Record numbers below 2, including the 0 that Val returns for a blank or non-numeric
        ' custnum0, are never deleted.
        If custrecnum < 2 Then Beep() : Exit Sub
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, so Cancel leaves the record untouched and OK goes on
            ' despite the lock tag.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & _
                        "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                        "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OKCancel)
            If I = 2 Then Exit Sub
        End If
        H = MsgBox("Do you wish to delete " & Trim$(custrec0.name0) & " " & Trim$(custrec0.first0) & vbCr & Trim$(custrec0.add0) & vbCr & _
         Trim$(custrec0.city0) & " " & Trim$(custrec0.post0), _
         MsgBoxStyle.Question + MsgBoxStyle.OKCancel, " DELETE SUPPLIER ")
        If H = 2 Then Exit Sub
        ' The record number and a full copy are saved before ClearcustRecord, because the copy in
        ' custDEL0 is the only source undeletebut can restore from.
        custdelnum = custrecnum
        custDEL0 = custrec0
        ClearcustRecord()
        ' The save uses the same file, record number and arguments as the load above, so the
        ' cleared record goes back into the slot that was read.
        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        custaray0(custrecnum) = custrec0
        ' When the deleted row was the last one in the list, custrecnum is moved to the preceding
        ' row's record before the refresh.
        If custlistindex + 1 = custlist.Items.Count Then custrecnum = Val(custtemparay0(custlistnum - 1).custnum0)
        custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Restores the last deleted supplier into its old slot. custdelnum of 0 means there is nothing
    ''' to restore.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles undeletebut.Click
        custlist.Focus()
        If custdelnum = 0 Then Beep() : Exit Sub
        custrecnum = custdelnum
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        ' A non-blank name means a new record now occupies the slot. The undo is dropped so the
        ' newer record cannot be overwritten later.
        If Trim$(custrec0.name0) <> "" Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical, Nothing)
            custdelnum = 0
            Exit Sub
        End If
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & _
                        "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                        "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OKCancel)
            If I = 2 Then Exit Sub
        End If
        ' The restored copy is written with its lock tag cleared, whatever the tag was when it was
        ' deleted.
        custDEL0.locktag0 = "0"
        custaray0(custrecnum) = custDEL0
        ' custrec0 is loaded from the restored array entry before saveone, so the disk slot and
        ' custaray0 hold the same record.
        custrec0 = custaray0(custrecnum)
        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        ' Only one undelete is allowed per deletion.
        custdelnum = 0
        custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Yes prints the highlighted supplier and No hands over to printlistbut. The multi-select
    ''' check only applies to the single-supplier route.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Supplier Clicked was not Highlighted with Focus.  " & vbCr & _
            "Please Click and Highlight the Last Supplier Even if it looks ok.", MsgBoxStyle.Critical, "Order list ")
            Exit Sub
        End If
        If MsgBox("Press YES to print Selected Supplier" & vbCr & _
                       "Press NO to print List items.", _
                         MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PRINTOUT TYPE") = MsgBoxResult.No Then
            printlistbut()
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Supplier was selected", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then Beep() : Exit Sub
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        ' Record, memo and notes are read for the same record number, since Printcust prints the
        ' memo and notes alongside the main record.
        loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
        loadone("SNameNote.bw1", 0, custrecnum, 12, 2000)
        doctype = 1
        printtype()
        Activate()
        BringToFront()
    End Sub
    ''' <summary>
    ''' CNT tells the list printout what to cover. It keeps 6 (Yes) only when several rows are
    ''' selected and the user picks "selected only"; otherwise it is 0 for all items.
    ''' </summary>
    Private Sub printlistbut()
        CNT = 0
        If custlist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
        End If
        doctype = 2
        printtype()
        Activate()
        BringToFront()
    End Sub
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findOkBut.Enter, findOkBut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter, texitbut.Enter, texitbut.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, helpBut.Enter, helpBut.MouseEnter, helpbox.MouseEnter, Selectbut.Enter, Selectbut.MouseEnter, changebut.Enter, changebut.MouseEnter, deletebut.Enter, deletebut.MouseEnter, undeletebut.Enter, undeletebut.MouseEnter, addbut.Enter, addbut.MouseEnter, exitbut.Enter, exitbut.MouseEnter, listbut.Enter, listbut.MouseEnter, findBut.Enter, findBut.MouseEnter, Emailbut.Enter, Emailbut.MouseEnter, printBut.Enter, printBut.MouseEnter, findLabel.Enter, findLabel.MouseEnter, CountLabel.Enter, CountLabel.MouseEnter, DocBut.Enter, DocBut.MouseEnter, findTextBox.Enter, findTextBox.MouseEnter, findLetBox.Enter, findLetBox.MouseEnter, SubFindBut.Enter, SubFindBut.MouseEnter, findsavebut.Enter, findsavebut.MouseEnter, FindExitBut.Enter, FindExitBut.MouseEnter
        ' Each listed control shows its own Tag text as help. sender is untyped, so Tag is read
        ' late-bound.
        helpbox.Text = sender.tag
    End Sub
#Region "PRINTCODE"
    ''' <summary>
    ''' K is cleared before utilform is shown and read after it closes. 0 cancels, 1 prints, 2 opens
    ''' printer setup and loops back to printagain to ask again, and 3 exports.
    ''' </summary>
    Sub printtype()
printagain:
        K = 0
        P = 0
        If doctype < 5 Then
            utilform.condPrintbut.Visible = True
        End If
        utilform.PrintPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        BringToFront()
        ' The shared K and P are set to 0 before ShowDialog; P is the flag Printcust checks before
        ' printing notes.
        If K = 0 Then Exit Sub
        If K = 1 Then 'print to printer
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            ' PrintDocument1.Print raises PrintPage repeatedly, and pageNum must start non-zero
            ' for the page routines to run their first page.
            pageNum = 1
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = (Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = (Val(CompSetup0.TOPaline0) * 3.935)
            PrintDocument1.Print()
        End If
        If K = 2 Then 'print setup
            Me.Cursor = Cursors.WaitCursor
            copys = PrinterSetup(PrintDocument1, True, False, Drawing.Printing.PaperKind.A4, 1)
            Me.Cursor = Cursors.Default
            GoTo printagain
        End If
        If K = 3 Then 'export
            If doctype < 5 Then
                P = MsgBox("Do you wish to Export condensed", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "EXPORT ")
                ' MsgBox returns 6 for Yes, so a condensed export sets P to 1, which makes
                ' Printcust leave out the notes.
                P = If(P = 6, 1, 0)
            End If
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            BringToFront()
            If I = 0 Then Exit Sub
            ' The current directory is captured here and restored with ChDir after the export
            ' document is opened.
            Dim StartDIR As String = CurDir()
            Me.Cursor = Cursors.WaitCursor
            Dim x As RareFind.DigitalDocumentCreation.Graphics
            x = New RareFind.DigitalDocumentCreation.Graphics
            Dim t As Printing.PrintGraphicsWrapper
            t = New Printing.PrintGraphicsWrapper(x)
            x.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 1 Then x.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            If I = 2 Then x.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTML
            If I = 3 Then x.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.DOC
            If I = 4 Then x.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.JPEG
            If I = 5 Then x.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.XLS
            x.SilentMode = False
            x.ShowPropertiesDialog = True
            ' This covers only the clearing of old files. An error from Kill, for example
            ' when the folder is empty, does not stop the export.
            On Error Resume Next
            If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & _
                      "Press Yes to Clear Files", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Export") = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Kill(NetPath & "documents\computer" & computer & "\" & "*.*")
            End If
            On Error GoTo ExportERR
            ' Every format saves into the same per-computer folder under NetPath, which is the
            ' folder the optional Kill above empties.
            x.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.DOC"
            x.DOCProperties.Save.ViewCreatedFile = False
            x.DOCProperties.Save.OpenFolder = True
            x.DOCProperties.Save.CreateNewFolder = False
            x.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.HTM"
            x.HTMLProperties.Save.ViewCreatedFile = False
            x.HTMLProperties.Save.OpenFolder = True
            x.HTMLProperties.Save.CreateNewFolder = False
            x.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
            x.HTMLProperties.Pages.AllPagesInSingleFile = False
            x.HTMLProperties.Pages.PageEndLines = True
            x.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            x.HTMLProperties.Navigator.ShowNavigator = False
            x.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.JPG"
            x.ImageProperties.Save.ViewCreatedFile = False
            x.ImageProperties.Save.OpenFolder = True
            x.ImageProperties.Save.CreateNewFolder = False
            x.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "Page.PDF"
            x.PDFProperties.Save.ViewCreatedFile = False
            x.PDFProperties.Save.OpenFolder = True
            x.PDFProperties.Save.CreateNewFolder = False
            x.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.XLS"
            x.ExcelProperties.Save.ViewCreatedFile = False
            x.ExcelProperties.Save.OpenFolder = True
            x.ExcelProperties.Save.CreateNewFolder = False
            ' Counters, totals and alignment are reset to the same starting values the printer
            ' path uses, so both outputs lay out the same way.
            J = 0
            I = 0
            pageNum = 1
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = (Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = (Val(CompSetup0.TOPaline0) * 3.935)
            x.BeginDoc()
            x.BeginPage()
            ChDir(StartDIR)
            ' Each pass draws one page into the wrapper t. While the routine leaves pageNum above
            ' 0, the page is closed and a new one is begun. Printcust always sets pageNum to 0, so
            ' a single-supplier export has one page.
            While pageNum <> 0
                If doctype = 1 Then Printcust(t)
                If doctype = 2 Then printlist(t)
                If pageNum > 0 Then x.EndPage() : x.BeginPage()
            End While
            Me.Focus()
            ' Closes the page begun by the last pass of the loop, or by BeginPage above, before
            ' the document is written out.
            x.EndPage()
            x.EndDoc()
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached on any error raised after the handler was switched on for the export settings; the
' cursor is restored before the message.
ExportERR:
        Me.Cursor = Cursors.Default
        MsgBox("Error in export " & Str$(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Export")
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72, 0.72) ' Mono's printer page counts points, the layout 1/100 inch
        If doctype = 1 Then Printcust(e)

        If doctype = 2 Then printlist(e)

        ' A non-zero pageNum makes PrintDocument raise PrintPage again for the next page.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Me.Focus()
    End Sub
    ''' <summary>
    ''' e is untyped, so the same drawing code receives either the printer's PrintPageEventArgs or
    ''' the export wrapper t. PrintText, PrintLine and TextLongprint take whichever is passed.
    ''' </summary>
    Sub Printcust(ByVal e)
        On Error GoTo PrintcustERR
        Dim xcord As Integer = 5
        ' ycord is the running vertical position. Each printed line moves it down by 15 or 17, and
        ' labels sit at x 630 with their values at x 665.
        Dim ycord As Integer = 30
        Dim Temp As String

        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True
        Temp = "Supplier No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, Temp, 30, ycord, True)
        PFontItalic = False

        ycord = ycord + 17
        PFontSize = 10
        Temp = UCase(Trim$(custrec0.name0)) & "  " & Trim$(custrec0.first0)
        PrintText(e, Temp, 30, ycord, True)
        Temp = Trim$(custrec0.contact0)
        PrintText(e, Temp, 740, ycord, False)
        PFontSize = 9
        PFontBold = False
        ycord = ycord + 17
        Temp = Trim$(custrec0.add0) & "   " & Trim$(custrec0.city0) & "   " & Trim$(custrec0.post0)
        PrintText(e, Temp, 30, ycord, True)
        If Trim$(custrec0.ph0) <> "" Then
            Temp = "Ph "
            PrintText(e, Temp, 630, ycord, True)
        End If
        If Trim$(custrec0.ph0) <> "" Then
            Temp = Trim$(custrec0.ph0)
            PrintText(e, Temp, 665, ycord, True)
        End If
        ycord = ycord + 15
        Temp = Trim$(custrec0.add0) & "  " & Trim$(custrec0.city0) & "  " & Trim$(custrec0.post0)
        ' The delivery address is printed only when it differs from the postal one. For example,
        ' add "1 Main St", city "Town", post "1234" on both sides gives identical strings, so
        ' nothing is printed.
        If Temp <> (Trim$(custrec0.Dadd0) & "  " & Trim$(custrec0.Dcity0) & "  " & Trim$(custrec0.Dpost0)) Then
            Temp = Trim$(custrec0.Dadd0) & "   " & Trim$(custrec0.Dcity0) & "   " & Trim$(custrec0.Dpost0)
            PrintText(e, Temp, 30, ycord, True)
        End If
        If Trim$(custrec0.fax0) <> "" Then
            Temp = "Fax "
            PrintText(e, Temp, 630, ycord, True)
        End If
        If Trim$(custrec0.fax0) <> "" Then
            Temp = Trim$(custrec0.fax0)
            PrintText(e, Temp, 665, ycord, True)
        End If
        ycord = ycord + 15
        If Trim$(custrec0.MOB0) <> "" Then
            Temp = "Mob "
            PrintText(e, Temp, 630, ycord, True)
        End If
        If Trim$(custrec0.MOB0) <> "" Then
            Temp = Trim$(custrec0.MOB0)
            PrintText(e, Temp, 665, ycord, True)
        End If
        Temp = Trim$(custrec0.email0)
        PrintText(e, Temp, 30, ycord, True)
        ' The code/spare/ABN row takes vertical space only when at least one of its three fields
        ' has text.
        If Trim$(custrec0.code0) <> "" Or Trim$(custrec0.spare10) <> "" Or Trim$(custrec0.taxnum0) <> "" Then
            ycord = ycord + 15
        End If
        If Trim$(custrec0.code0) <> "" Then
            Temp = Trim$(CodeLabel.Text) & " = " & Trim$(custrec0.code0)
            PrintText(e, Temp, 30, ycord, True)
        End If
        If Trim$(custrec0.spare10) <> "" Then
            Temp = Trim$(spareLabel.Text) & " = " & Trim$(custrec0.spare10)
            PrintText(e, Temp, 300, ycord, True)
        End If
        If Trim$(custrec0.taxnum0) <> "" Then
            Temp = "ABN "
            PrintText(e, Temp, 630, ycord, True)
        End If
        If Trim$(custrec0.taxnum0) <> "" Then
            Temp = Trim$(custrec0.taxnum0)
            PrintText(e, Temp, 665, ycord, True)
        End If
        ycord = ycord + 5
        If Trim$(memo0.TextMemo0) <> "" Then
            ycord = ycord + 15
            PFontBold = True
            Temp = "MEMO : "
            PrintText(e, Temp, 30, ycord, True)
            PFontBold = False
            ycord = ycord + 15
            TextLongprint(e, Trim$(memo0.TextMemo0), 730, 30, ycord, 5, 14, 0)
        End If
        ' P is 1 only for a condensed export, which leaves the notes block out.
        If P = 0 Then
            If Trim$(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, ycord + 5, 765, ycord + 5)
                ycord = ycord + 15
                PFontBold = True
                Temp = "NOTES : "
                PrintText(e, Temp, 30, ycord, True)
                PFontName = "Courier New"
                ycord = ycord + 15
                TextLongprint(e, Trim$(notes0.TextNotes0), 730, 30, ycord, 100, 14, 0)
                PFontBold = False
            End If
        End If
        ycord = ycord + 15
        ' Font and pen settings are shared with other print routines, so they are put back to
        ' Arial 8 regular and a thin pen.
        PDrawWidth = 1
        PrintLine(e, 30, ycord, 765, ycord)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        ' Setting pageNum to 0 ends both the PrintPage loop and the export loop after this single
        ' page.
        pageNum = 0
        custlist.Focus()
        Exit Sub
PrintcustERR:
        MsgBox("line" & Str$(J) & " Error in document " & Str$(Err.Number) & Err.Description)
        ' On error, pageNum is cleared so neither print loop keeps asking for pages.
        pageNum = 0
    End Sub
#End Region
End Class
