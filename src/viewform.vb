' Shows a report in a print preview and lets the user print it, export it to a file, zoom, and
' resize the window. Each page is drawn by a listForm routine chosen by viewtype. The routines
' share global state: J, pageNum, the running totals and the alinex/aliney offsets. Each preview,
' print or export pass resets that state first. A pass keeps asking for pages until pageNum is 0.
' exportboxs is 1 only while an export runs.
Imports RareFind.DigitalDocumentCreation
Imports Microsoft.VisualBasic.FileSystem
Imports System.Drawing.Printing
Imports System.Math

Public Class viewform

    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is the current directory, then " Orders - ", then bizName.
        Text = CurDir() & "\" & " Orders - " & bizName
    End Sub

    Private Sub viewform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Also fires on Hide, so state is reset and the document reattached only when shown.
        ' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
        If Visible = False And Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
        If Visible = False Then Exit Sub
        ' Each showing rebuilds the preview from page 1, using fixed offsets of 20 and 10 instead
        ' of the company setup offsets that printing and export use.
        PrintPreviewControl1.InvalidatePreview()
        alinex = 20
        aliney = 10
        PrintPreviewControl1.Rows = 1
        J = 0
        pageNum = 1
        PrintPreviewControl1.Document = totalreport
        ' The preview is set to A4 and one copy; the second argument False passes PrinterSetup no
        ' user choice for this call.
        PrinterSetup(PrintPreviewControl1.Document, False, False, PaperKind.A4, 1)
    End Sub
    Private Sub totalreport_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles totalreport.PrintPage
        If Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72, 0.72) ' Mono's printer page counts points, the layout 1/100 inch
        ' Only viewtypes 0 to 3 and 7 draw anything; any other value leaves the page blank.
        If viewtype = 0 Then listForm.PrintSTDformData(e)
        If viewtype = 1 Then listForm.PrintcutformData(e)
        If viewtype = 2 Then listForm.PrintsmallformData(e)
        If viewtype = 3 Then listForm.PrintlongformData(e)
        If viewtype = 7 Then listForm.PrintTotalspage(e)
        ' In a single-line If, every statement after Else belongs to the Else branch. The Rows
        ' count therefore grows only while pages remain, so after page 3 has more to come, Rows
        ' becomes 3. When pageNum reaches 0, Rows keeps the last count.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True : PrintPreviewControl1.Rows = pageNum
        toplabel.Text = "TOTAL PAGES =" & Str(PrintPreviewControl1.Rows)
        ' The preview always renders with the export flag off.
        exportboxs = 0
        Activate()
    End Sub
    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        Dim myPDFDoc As String
        I = 0
        utilform.formatPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog() : Me.BringToFront()
        If I = 0 Then Exit Sub
        myPDFDoc = CurDir() & "\"
        Cursor = Cursors.WaitCursor
        Dim exporter As New Graphics
        Dim wrapper As New PrintGraphicsWrapper(exporter)
        exporter.LicenseKey = "YOUR-LICENSE-KEY"
        If I = 1 Then exporter.SelectedFormat = DocumentFormats.PDF
        If I = 2 Then exporter.SelectedFormat = DocumentFormats.HTML
        If I = 3 Then exporter.SelectedFormat = DocumentFormats.DOC '(word)
        If I = 4 Then exporter.SelectedFormat = DocumentFormats.IMAGEFORMAT
        If I = 5 Then exporter.SelectedFormat = DocumentFormats.XLS
        exporter.SilentMode = False
        exporter.ShowPropertiesDialog = True
        ' From here on, runtime errors no longer stop the handler; they are only recorded in Err,
        ' which the page loop checks.
        On Error Resume Next
        If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & _
                "Press Yes to Clear Files", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Export") = vbYes Then
            Kill(NetPath & "documents\computer" & computer & "\*.*")
        End If
        exporter.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
        exporter.DOCProperties.Save.ViewCreatedFile = False
        exporter.DOCProperties.Save.OpenFolder = True
        exporter.DOCProperties.Save.CreateNewFolder = False
        exporter.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
        exporter.HTMLProperties.Save.ViewCreatedFile = False
        exporter.HTMLProperties.Save.OpenFolder = True
        exporter.HTMLProperties.Save.CreateNewFolder = False
        exporter.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
        exporter.HTMLProperties.Pages.AllPagesInSingleFile = False
        exporter.HTMLProperties.Pages.PageEndLines = True
        exporter.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
        exporter.HTMLProperties.Navigator.ShowNavigator = False
        exporter.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
        exporter.ImageProperties.Save.ViewCreatedFile = False
        exporter.ImageProperties.Save.OpenFolder = True
        exporter.ImageProperties.Save.CreateNewFolder = False
        exporter.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
        exporter.PDFProperties.Save.ViewCreatedFile = False
        exporter.PDFProperties.Save.OpenFolder = True
        exporter.PDFProperties.Save.CreateNewFolder = False
        exporter.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
        exporter.ExcelProperties.Save.ViewCreatedFile = False
        exporter.ExcelProperties.Save.OpenFolder = True
        exporter.ExcelProperties.Save.CreateNewFolder = False
        J = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        PointsTotal = 0
        TaxTotal = 0
        ivlin = 0
        ' Export scales the setup offsets by 3.935, while printing uses 3.78. A left offset of 10
        ' becomes 39.35 here and 37.8 on paper.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
        exporter.BeginDoc()
        exporter.BeginPage()
        ' Changes the working directory back to the one captured when the export started.
        ChDir(myPDFDoc)
        exportboxs = 1
        ' Clears any error left over from the setup above, so that only an error raised by a page
        ' routine ends the loop.
        Err.Clear()
        Do While pageNum <> 0
            If viewtype = 0 Then listForm.PrintSTDformData(wrapper)
            If viewtype = 1 Then listForm.PrintcutformData(wrapper)
            If viewtype = 2 Then listForm.PrintsmallformData(wrapper)
            If viewtype = 3 Then listForm.PrintlongformData(wrapper)
            If viewtype = 7 Then listForm.PrintTotalspage(wrapper)
            If Err.Number <> 0 Then Exit Do
            ' The first page is opened before the loop. Each time a page routine leaves pages to
            ' come, the page is closed and the next one opened. The last page is closed after the
            ' loop.
            If pageNum > 0 Then exporter.EndPage() : exporter.BeginPage()
        Loop
        Me.Focus()
        exporter.EndPage()
        exporter.EndDoc()
        exportboxs = 0
        Cursor = Cursors.Default
    End Sub
    Private Sub PrintReportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printreportbut.Click
        ' Mono's preview control leaves its preview controller on the document: print to the printer.
        PrintPreviewControl1.Document.PrintController = New StandardPrintController
        alinex = Val(CompSetup0.LEFTaline0) * 3.78
        aliney = Val(CompSetup0.TOPaline0) * 3.78
        ' Doctypes 4 to 9 print once and ignore copys. They also keep their points, tax and ivlin
        ' values, while every other doctype resets all totals before each copy.
        If doctype < 4 Or doctype > 9 Then
            For A As Integer = 1 To copys
                J = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PointsTotal = 0
                TaxTotal = 0
                ivlin = 0
                ' Each Print call starts again at page 1 with zeroed totals, so copys = 3 produces
                ' three full print jobs.
                PrintPreviewControl1.Document.Print()
            Next
        Else
            J = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            PrintPreviewControl1.Document.Print()
        End If
        ' Lets pending messages run before the form takes focus again.
        My.Application.DoEvents()
        Activate()
    End Sub
    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
        ' PrinterSetup receives the current copy count, and its return value becomes the new count
        ' that the print button uses.
        copys = PrinterSetup(totalreport, True, False, PaperKind.A4, copys)
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' A value of 75 gives a zoom of 0.75; at 60 or below, two pages are shown side by side.
        PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
        If NumericUpDown1.Value < 61 Then PrintPreviewControl1.Columns = 2 Else PrintPreviewControl1.Columns = 1
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Detaching the document stops any further rendering while hidden; VisibleChanged attaches
        ' it again on the next showing.
        PrintPreviewControl1.Document = Nothing : Me.Hide()
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' A maximized window returns to 1014 by 718. Otherwise, a window below both 710 high and
        ' 1010 wide is restored to that size, and any larger window is maximized.
        If WindowState = FormWindowState.Maximized Then WindowState = FormWindowState.Normal : Height = 718 : Width = 1014 Else If Height < 710 And Width < 1010 Then Height = 718 : Width = 1014 Else WindowState = FormWindowState.Maximized
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes and F1 opens help as if the buttons were clicked; the key is then
        ' suppressed so the focused control does not receive it.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("view.htm")
    End Sub
    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printreportbut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, stylebut.MouseEnter, butPrint.MouseEnter, pdfbut.MouseEnter, PrintPreviewControl1.MouseEnter, NumericUpDown1.Enter, helpbox.MouseEnter, toplabel.MouseEnter, helpBut.MouseEnter
        ' Each listed control's Tag holds its hint, read late-bound from sender and shown in
        ' helpbox.
        helpbox.Text = sender.tag
    End Sub
    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylebut.Click

    End Sub
End Class
