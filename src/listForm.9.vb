' Renders the current record to a PDF file through a document-creation graphics object, then
' emails that file either through a dialog and SMTP or through Outlook. exportToEmail resets
' paging and totals, prints pages by doctype until pageNum reaches 0, closes the document and then
' calls emailRemit. Both methods build the PDF path from the same parts, so the two expressions
' must stay identical.
Imports System.Data.SqlClient
Imports C1.Win.C1Spell
Imports system.Convert
Imports System.Math


Partial Public Class listForm

    Inherits System.Windows.Forms.Form





    Sub exportToEmail()

        ' The working directory is saved here and restored once the document is begun, so it is
        ' the same before and after the export starts.
        Dim ExportDir As String = CurDir()

        Dim documentext As String = " "
        ' The text left in documentext by OrderStatus becomes the file-name prefix; emailRemit
        ' calls OrderStatus again to rebuild the same name.
        OrderStatus(documentext)
        Me.Cursor = Cursors.WaitCursor

        Dim exporter As New RareFind.DigitalDocumentCreation.Graphics
        Dim exportgraph As New Printing.PrintGraphicsWrapper(exporter)

        With exporter
            .LicenseKey = "YOUR-LICENSE-KEY"
            .SelectedFormat = RareFind.DigitalDocumentCreation.DOCUMENTFORMATS.PDF
            .SilentMode = False
            .ShowPropertiesDialog = False
            ' The path is NetPath, then documents\computer plus computer, then the status text,
            ' IPre0 and the trimmed record number, ending in .PDF. It must match the attachment
            ' path in emailRemit.
            .PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & documentext & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & ".PDF"
            .PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
            .PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
            .PDFProperties.Save.CreateNewFolder = False
        End With


        ' The counter, page number and running totals are reset so the page printers start at page
        ' 1 with zero totals.
        J = 0
        pageNum = 1
        temptot = 0.0

        tot = 0.0
        subtot = 0.0
        Gtot = 0.0

        ' Setup offsets are scaled by 3.935; for example a LEFTaline0 of "2" gives alinex 7.87.
        Printing.alinex = Val(CompSetup0.LEFTaline0) * 3.935
        Printing.aliney = Val(CompSetup0.TOPaline0) * 3.935

        exporter.BeginDoc()
        exporter.BeginPage()

        ChDir(ExportDir)
        ' exportboxs is 1 only while pages are exported and is reset to 0 after EndDoc.
        exportboxs = 1


        ' Each pass prints one page for doctype 0 to 3. A print routine sets pageNum to 0 on the
        ' last page, so no extra page is opened then.
        While pageNum <> 0
            If doctype = 0 Then PrintSTDformData(exportgraph)
            If doctype = 1 Then PrintcutformData(exportgraph)
            If doctype = 2 Then PrintsmallformData(exportgraph)
            If doctype = 3 Then PrintlongformData(exportgraph)
            If pageNum > 0 Then
                exporter.EndPage()
                exporter.BeginPage()
            End If
        End While


        Me.Focus()

        ' This closes the page left open by the loop or by the first BeginPage.
        exporter.EndPage()

        exporter.EndDoc()

        exportboxs = 0
        ' Email runs only after EndDoc, so the PDF is complete before it is attached.
        emailRemit()
        Me.Cursor = Cursors.Default
    End Sub

    Sub emailRemit()
        Dim mydocumentext As String = ""
        emailCleantag = 1
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' With no configured sender address, the text of HEAD0(6) is the sender.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        EmailForm.To = custrec0.email0


        OrderStatus(mydocumentext)

        EmailForm.Subject = mydocumentext & " From " & Trim(HEAD0(1).textdata0)

        EmailForm.Message = " To " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Supplier No. " & IvTopRec0.Actnum0 & " ..... From " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)

        ' Types 2 and 4 send the PDF body and attach the file. Types 1 and 3 send the HTML body
        ' with no attachment.
        If emailType = 2 Or emailType = 4 Then EmailForm.HTMLMessage = GetPdfMessage()

        If emailType = 1 Or emailType = 3 Then EmailForm.HTMLMessage = GetHTMLMessage()
        EmailForm.attachLHeadFile = True
        EmailForm.Attachlst.Items.Clear()
        EmailForm.Attachments = Nothing

        If emailType = 2 Or emailType = 4 Then
            EmailForm.Attachlst.Items.Add(NetPath & "documents\computer" & computer & "\" & mydocumentext & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & ".PDF")
            ' The array is sized to the list count and filled from it, so both hold the same path.
            Array.Resize(EmailForm.Attachments, EmailForm.Attachlst.Items.Count)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
        End If

        ' While useOutlook0 is 0, the dialog repeats. Cancel or a successful send leaves the
        ' method, and a send error shows a message and reopens the dialog.
        While Val(pinSetup0.useOutlook0) = 0

            ordTopForm.Cursor = Cursors.WaitCursor
            EmailForm.ShowDialog()
            Me.BringToFront()
            ordTopForm.Select()

            If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Then

                EmailForm.Attachments = Nothing

                ordTopForm.Cursor = Cursors.Default
                Exit Sub
            End If


            ordTopForm.Cursor = Cursors.WaitCursor

            ' The sender, recipient and subject come from the dialog text boxes, so edits made
            ' there are used.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.ToTxt.Text, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> EmailForm.EmailModError.None Then

                MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                ordTopForm.Cursor = Cursors.Default

            Else

                ordTopForm.Cursor = Cursors.Default

                EmailForm.Attachments = Nothing
                ordTopForm.Cursor = Cursors.Default
                Exit Sub

            End If
        End While

        EmailForm.attachLHeadFile = True

        ' The Outlook path uses the property values set above and appends a break to the plain
        ' message.
        EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)


        EmailForm.Attachments = Nothing
        ordTopForm.Cursor = Cursors.Default
    End Sub
End Class
