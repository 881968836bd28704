Partial Public Class listForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs the chosen print, preview, conditions or export action; utilform reports the choice
    ''' through the shared K.
    ''' </summary>
    Sub printtype()
        Dim pAratemp As String
        Dim pgraph As PrintGraphicsWrapper
        Dim gr As RareFind.DigitalDocumentCreation.Graphics
        ' Looping lets printer setup (K = 2) go back to the same choice dialog; every other choice
        ' leaves the loop and is handled below.
        Do
            K = 0
            P = 0
            emailType = 0
            ' doctype 4 is the order list, so the view and bin buttons are hidden and conditions
            ' printing is offered; doctypes 0 to 3 get view and bin buttons instead.
            If doctype = 4 Then
                utilform.viewbut.Visible = False
                utilform.condPrintbut.Visible = True
                utilform.binBut.Visible = False
                utilform.binViewBut.Visible = False

            End If
            If doctype < 4 Then
                utilform.viewbut.Visible = True
                utilform.binBut.Visible = True
                utilform.binViewBut.Visible = True
            End If
            If doctype = 6 Then utilform.viewbut.Visible = True
            If doctype = 7 Then utilform.viewbut.Visible = True
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Me.BringToFront()

            ' K = 0 means the dialog was closed with no action.
            If K = 0 Then Exit Sub
            If K = 1 Then
                Me.Cursor = Cursors.WaitCursor
                ' Margin settings are stored as text and scaled to drawing units, e.g. "10" gives
                ' CInt(39.35) = 39.
                alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
                aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
                ' 6 equals MsgBoxResult.Yes, so prices are shown unless the prompt is enabled in
                ' setup and answered No.
                If doctype < 4 And doctype > -1 Then
                    printToT = 6
                    If CompSetup0.OAskAmounts0 = "1" And P = 0 Then
                        printToT = MsgBox("Do you wish to show item Prices on Order?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Order")
                    End If
                End If
                ' Each copy is a separate Print call, so the counters and totals must be reset
                ' before each one or a copy would start partway through.
                For start = 1 To copys
                    J = 0
                    I = 0
                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    PrintDocument1.Print()
                Next start
                start = 0
            End If

            If K = 2 Then
                Me.Cursor = Cursors.WaitCursor
                ' PrinterSetup returns the copy count, which is kept in copys for the next K = 1
                ' print.
                copys = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, copys)
                Me.Cursor = Cursors.Default
            Else : Exit Do
            End If
        Loop

        ' Preview: viewform renders doctype through viewtype after the same counter reset as
        ' printing.
        If K = 4 Then
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If CompSetup0.OAskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Order?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Order")
                End If
            End If
            viewtype = doctype
            viewform.ShowDialog()
            Me.BringToFront()
        End If
        ' Conditions of sale are printed as doctype 6; payoptPrn = 1 adds the payment details.
        If K = 5 Then
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Conditions") = MsgBoxResult.Yes Then payoptPrn = 1
            alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
            doctype = 6
            ' A returned count of 0 means the setup was cancelled, so nothing is printed.
            pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, copys)
            If pag = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            For start = 1 To pag
                J = 0
                I = 0
                pageNum = 1
                PrintDocument1.Print()
            Next start
            ' copys keeps the count chosen for the conditions pages.
            copys = pag
            start = 0
        End If
        ' Conditions export reuses the K = 3 export path below with doctype forced to 6.
        If K = 6 Then
            Me.Cursor = Cursors.WaitCursor
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Conditions") = MsgBoxResult.Yes Then payoptPrn = 1
            alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
            doctype = 6
            K = 3
        End If
        If K = 3 Then
            If doctype = 4 Then
                P = MsgBox("Do you wish to Export condensed", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "EXPORT ")
                ' A Yes answer sets P to 1, which gives the one-line-per-order condensed list.
                If P = MsgBoxResult.Yes Then P = 1 Else P = 0
            End If
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Me.BringToFront()

            If I = 0 Then Me.Cursor = Cursors.Default : Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' The current folder is captured here so it can be restored after the export dialogs.
            pAratemp = CurDir() & "\"
            gr = New RareFind.DigitalDocumentCreation.Graphics
            pgraph = New PrintGraphicsWrapper(gr)

            gr.LicenseKey = "YOUR-LICENSE-KEY"
            ' Choices 1 to 5 map to PDF, HTML, Doc, JPEG and Excel; any other value leaves the
            ' default format.
            If I = 1 Then gr.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            If I = 2 Then gr.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTML
            If I = 3 Then gr.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Doc
            If I = 4 Then gr.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.JPEG
            If I = 5 Then gr.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Excel
            gr.SilentMode = False
            gr.ShowPropertiesDialog = True
            ' From here on a runtime error does not stop the routine; the page loop checks
            ' Err.Number to stop instead.
            On Error Resume Next
            If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & "Press Yes to Clear Files", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Export") = MsgBoxResult.Yes Then
                ' Deletes every file in this computer's export folder, which is the same folder
                ' all five formats save into below.
                Kill(NetPath & "documents\computer" & computer & "\" & "*.*")
            End If

            ' Each format saves into NetPath\documents\computer<computer>\ and opens the folder
            ' instead of the file.
            gr.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.DOC"
            gr.DOCProperties.Save.ViewCreatedFile = False
            gr.DOCProperties.Save.OpenFolder = True
            gr.DOCProperties.Save.CreateNewFolder = False

            gr.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.HTM"
            gr.HTMLProperties.Save.ViewCreatedFile = False
            gr.HTMLProperties.Save.OpenFolder = True
            gr.HTMLProperties.Save.CreateNewFolder = False
            gr.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
            gr.HTMLProperties.Pages.AllPagesInSingleFile = False
            gr.HTMLProperties.Pages.PageEndLines = True
            gr.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            gr.HTMLProperties.Navigator.ShowNavigator = False


            gr.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.JPG"
            gr.ImageProperties.Save.ViewCreatedFile = False
            gr.ImageProperties.Save.OpenFolder = True
            gr.ImageProperties.Save.CreateNewFolder = False


            gr.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "Page.PDF"
            gr.PDFProperties.Save.ViewCreatedFile = False
            gr.PDFProperties.Save.OpenFolder = True
            gr.PDFProperties.Save.CreateNewFolder = False


            gr.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "page.XLS"
            gr.ExcelProperties.Save.ViewCreatedFile = False
            gr.ExcelProperties.Save.OpenFolder = True
            gr.ExcelProperties.Save.CreateNewFolder = False

            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0

            alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
            aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)

            ' A first page is opened before the loop; each later page is opened only when the
            ' routine just called left pageNum above 0.
            gr.BeginDoc()
            gr.BeginPage()
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If CompSetup0.OAskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Order?" & vbCr & vbCr & "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Order")
                End If
            End If
            ' Returns to the folder captured before the export dialogs.
            ChDir(pAratemp)
            ' exportboxs stays 1 only while the export pages are drawn and is cleared after
            ' EndDoc.
            exportboxs = 1
            Err.Clear()

            ' Loops once per page until the routine for doctype sets pageNum to 0.
            While pageNum <> 0
                If doctype = 0 Then PrintSTDformData(pgraph)
                If doctype = 1 Then PrintcutformData(pgraph)
                If doctype = 2 Then PrintsmallformData(pgraph)
                If doctype = 3 Then PrintlongformData(pgraph)
                If doctype = 4 Then printlist(pgraph)
                If doctype = 7 Then PrintTotalspage(pgraph)
                ' Needed because errors are suppressed above; without it a failing routine would
                ' be called again.
                If Err.Number <> 0 Then Exit While

                If pageNum > 0 Then
                    gr.EndPage()
                    gr.BeginPage()
                End If
            End While
            Me.Focus()
            ' Closes the page left open by the loop, then writes the file in the chosen format.
            gr.EndPage()
            gr.EndDoc()
            exportboxs = 0
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Draws one printed page per call; the shared counters carry the position between pages and
    ''' between copies.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72, 0.72) ' Mono's printer page counts points, the layout 1/100 inch
        ' For documents 0 to 3 with a positive fax number, the number is put on the clipboard with
        ' a trailing space.
        If doctype < 4 And Val(IvTopRec0.fax0) > 0 Then
            Clipboard.Clear()

            Clipboard.SetText(Trim(IvTopRec0.fax0) & " ")
        End If
        If doctype = 0 Then PrintSTDformData(e)
        If doctype = 1 Then PrintcutformData(e)
        If doctype = 2 Then PrintsmallformData(e)
        If doctype = 3 Then PrintlongformData(e)
        If doctype = 4 Then printlist(e)
        If doctype = 7 Then PrintTotalspage(e)

        ' pageNum is set to 0 by the page routine after its final page; any other value asks for
        ' another page.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True

        Me.Focus()
    End Sub

    ''' <summary>
    ''' Draws the shaded heading box shifted right by w, with the caption centred in it, the first
    ''' HEAD0 text line and the date beneath, and the page number at top left.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        Dim rw As Integer
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        rw = TextWidth(e, captions)
        ' The caption is centred on x = w + 390, e.g. width 200 with w = 0 starts it at 290.
        PrintText(e, captions, w + 390 - rw / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        ' Str puts a leading space before a positive number, so page 2 prints as "PAGE 2".
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)
    End Sub
    ''' <summary>
    ''' Draws one page of the order list, continuing from row J; it sets pageNum to 0 after the last
    ''' row or on error.
    ''' </summary>
    Sub printlist(ByVal e As Object)
        Dim T As Integer
        Dim x3 As Integer
        Dim ll As Integer
        ' J is 1-based across pages; it is 0 only on the first call after the callers' reset.
        If J = 0 Then J = 1
        ' Any error shows the failing row and ends the document through L1.
        On Error GoTo L1
        Rub = toplabel.Text
        ' CNT = 6 prints only the rows selected in Listall and marks the title as Selected.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        T = 5
        x3 = 70
        PrintText(e, "Order", 10, x3, True)
        PrintText(e, "Supp.", 50, x3, True)
        PrintText(e, "Stat.", 90, x3, True)
        PrintText(e, "Term", 125, x3, True)
        PrintText(e, "Issued", 165, x3, True)
        PrintText(e, "PS", 212, x3, True)
        PrintText(e, "Name ", 290, x3, True)
        PrintText(e, "Not Filled", 415, x3, True)
        PrintText(e, "Job No.", 490, x3, True)
        PrintText(e, "Phone", 620, x3, True)
        PrintText(e, "Totals", 710, x3, True)
        ' P = 0 is the full layout with a second line per order; P = 1 is the condensed one-line
        ' layout.
        If P = 0 Then
            x3 = x3 + 12
            PrintText(e, "Created", 160, x3, True)
            PrintText(e, "Contact", 290, x3, True)
            PrintText(e, "Mobile", 620, x3, True)
        End If

        x3 = x3 + 20
        PDrawWidth = 1.5
        ' ll keeps the top of the grid so the column lines can be drawn down to wherever the rows
        ' stop.
        ll = x3
        PrintLine(e, 0, x3, 765, x3)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        x3 = x3 + 5
        PFontSize = 8
        If CNT = 6 Then
            Do Until J > IvArayEndi
                ' Listall items are 0-based while J is 1-based, hence J - 1.
                If Listall.Items.Item(J - 1).Selected = True Then
                    PrintListLine(e, x3, J)
                    ' J is advanced here because the jump skips the increment below, so the next
                    ' page starts at the following row.
                    If x3 > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo stream20
                    End If
                End If
                J = J + 1

            Loop
        Else
            ' Same row loop without the selection test; J is already advanced before the
            ' page-break check.
            Do Until J > IvArayEndi
                PrintListLine(e, x3, J)
                J = J + 1
                ' PrintListLine moves x3 down through ByRef, so once past 1050 the page breaks and
                ' the totals are left for the last page.
                If x3 > 1050 Then
                    pageNum = pageNum + 1
                    GoTo stream20
                End If
            Loop
        End If
        ' In the full layout each row already ends with a rule 2 units above x3, so stepping back
        ' 2 puts the closing line on it.
        If P = 0 Then
            x3 = x3 - 2
        Else
            x3 = x3 + 5
        End If
        PDrawWidth = 1
        PrintLine(e, 0, x3, 765, x3)
        PDrawWidth = 1
        ' Marks the end of the list for the caller.
        pageNum = 0
' Reached both at a page break and at the end, so every page gets its column grid from ll down to
' x3.
stream20:
        PDrawWidth = 1
        PrintLine(e, 0, ll, 0, x3)
        PDrawWidth = 0.25
        PrintLine(e, 41, ll, 41, x3)
        PrintLine(e, 84, ll, 84, x3)
        PrintLine(e, 127, ll, 127, x3)
        PrintLine(e, 158, ll, 158, x3)
        PrintLine(e, 210, ll, 210, x3)
        PrintLine(e, 232, ll, 232, x3)
        PrintLine(e, 405, ll, 405, x3)

        PrintLine(e, 485, ll, 485, x3)
        PrintLine(e, 595, ll, 595, x3)
        PrintLine(e, 685, ll, 685, x3)
        PDrawWidth = 1
        PrintLine(e, 765, ll, 765, x3)


        ' Pages before the last get a continuation note; the last page gets the totals line
        ' instead.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, x3, 765, x3)
            x3 = x3 + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, x3, True)
        Else
            PrintLine(e, 0, x3, 765, x3)
            PDrawWidth = 0.25
            x3 = x3 + 10
            PFontBold = True
            If CNT = 6 Then
                ' Selected mode shows the selection's own totals; the other branch shows totals
                ' for the whole list.
                PrintText(e, "Not Filled =  " & Format(sublistNPaid, "currency"), 485, x3, False)
                PrintText(e, "Total =  " & Format(sublisttot, "currency"), 763, x3, False)

                PrintText(e, "Filled =  " & Format(sublistpaid, "currency"), 10, x3, True)
            Else
                PrintText(e, "Not Filled =  " & Format(listNPaid, "currency"), 485, x3, False)
                PrintText(e, "Total =  " & Format(listtot, "currency"), 763, x3, False)
                PrintText(e, "Filed =  " & Format(listpaid, "currency"), 10, x3, True)
            End If
            PFontBold = False
        End If
        Exit Sub

' Stopping with pageNum = 0 keeps a failing list from being asked for further pages.
L1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description, MsgBoxStyle.OkOnly)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints one order row at height T and moves T down past it: 13 units in the condensed layout,
    ''' or a second line plus a separator in the full layout.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)


        ' Record numbers pass False with x at the column's right edge, as do the other numeric
        ' columns.
        PrintText(e, IvAray0(AC).IPre0 & (Val(IvAray0(AC).recordnum0)).ToString, 41, T, False)

        ' A linked account is flagged with a leading #.
        If Val(IvAray0(AC).LinkedActnum0) > 0 Then
            PrintText(e, "#" & (Val(IvAray0(AC).Actnum0)).ToString, 83, T, False)
        Else
            PrintText(e, (Val(IvAray0(AC).Actnum0)).ToString, 83, T, False)
        End If
        ' N and R are labelled as order or return, with an Od- form when hiretag0 is "O"; C is
        ' Credited and P is Filled.
        If IvAray0(AC).Stat0 = "N" Then
            If IvAray0(AC).hiretag0 <> "O" Then listage = " Order" Else listage = "Od-Ord."
        End If
        If IvAray0(AC).Stat0 = "R" Then
            If IvAray0(AC).hiretag0 <> "O" Then listage = " Return" Else listage = "Od-Ret."
        End If
        If IvAray0(AC).Stat0 = "C" Then listage = "Credited"
        If IvAray0(AC).Stat0 = "P" Then listage = " Filled"
        PrintText(e, listage, 85, T, True)
        PrintText(e, IvAray0(AC).term0 & "-" & IvAray0(AC).md0, 129, T, True)
        ' Only the third and fourth characters of IYear0 are kept, giving a two-digit year.
        PrintText(e, IvAray0(AC).IDay0 & "-" & IvAray0(AC).IMonth0 & "-" & Mid(IvAray0(AC).IYear0, 3, 2), 161, T, True)
        ' A starts as two spaces so the last two characters always fill the PS column, e.g.
        ' neither flag gives "  ", printed only gives " P", printed and emailed gives "PE".
        A = "  "
        If Val(IvAray0(AC).printStat0) = 1 Then A = A & "P"
        If Val(IvAray0(AC).sentEmail0) = 1 Then A = A & "E"
        PrintText(e, Strings.Right(A, 2), 212, T, True)
        ' The name and first name are printed by TextLongprint, after which T is stepped back 10
        ' for the remaining columns of the row.
        TextLongprint(e, Trim(IvAray0(AC).name0) & "  " & Trim(IvAray0(AC).first0), 175, 235, T, 1, 10, 0)
        T = T - 10
        ' The unpaid balance is shown only for statuses N, H, L, B or J; an empty Stat0 also
        ' passes, since InStr returns 1 for an empty search string.
        If InStr("NHLBJ", IvAray0(AC).Stat0) > 0 Then PrintText(e, Format(Val(IvAray0(AC).invTotal0) - Val(IvAray0(AC).PartPaid0), "c") & " ", 484, T, False)

        PrintText(e, Trim(IvAray0(AC).job0), 487, T, True)
        PrintText(e, Trim(IvAray0(AC).ph0), 685, T, False)
        PrintText(e, Format(Val(IvAray0(AC).invTotal0), "c"), 764, T, False)
        If P = 0 Then
            T = T + 12
            ' crdate0 is reordered by position, e.g. "12345678" prints as "78-56-34".
            PrintText(e, Mid(Trim(IvAray0(AC).crdate0), 7, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 5, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 3, 2), 161, T, True)
            PrintText(e, Trim(IvAray0(AC).contact0), 237, T, True)
            PrintText(e, Trim(IvAray0(AC).order0), 487, T, True)
            PrintText(e, Trim(IvAray0(AC).MOB0), 685, T, False)
            ' The row ends with a thin rule and a 2-unit gap, which the end-of-list line in
            ' printlist relies on.
            T = T + 14
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 2
        Else
            T = T + 13
        End If
    End Sub
End Class
