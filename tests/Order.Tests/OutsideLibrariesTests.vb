Imports System.IO
Imports System.Threading.Tasks

Public Class OutsideLibrariesTests

    ' Suppliers, and an order for each, saved through the program's own rwmod routines.
    Private Sub AddData(ByVal ParamArray names As String())
        ' Everything runs inside one Run call. For each name, Loadcust puts the supplier count in
        ' n, Savenewcust hands back rc as the new supplier's record, and saveone writes the name
        ' there. An order is then built and saved for that supplier.
        Run(Sub()
                Dim n, rc, ord As Integer
                For Each name In names
                    rwmod.Loadcust("SNamedata.bw1", n, ordModule.custln)
                    rwmod.Savenewcust("SNamedata.bw1", n, rc, ordModule.custln)
                    ordModule.custrec0.name0 = name
                    rwmod.saveone("SNamedata.bw1", n, rc, 10, ordModule.custln)
                    ' IvTopRec0 is one shared record reused on every pass, so it is cleared first.
                    ' Otherwise fields from the previous name's order would be saved with this
                    ' one.
                    ordModule.cleanInvTop(ordModule.IvTopRec0)
                    ordModule.IvTopRec0.name0 = name
                    ' The order is tied to its supplier by rc, the record number Savenewcust gave
                    ' back.
                    ordModule.IvTopRec0.Actnum0 = rc.ToString
                    ordModule.IvTopRec0.Stat0 = "N"
                    ordModule.IvTopRec0.Staff0 = ordModule.User0(1).userNum0
                    ' FindEmptyOrder fills ord with the order number to use in book A, and
                    ' saveOrder stores the filled top record under it.
                    rwmod.FindEmptyOrder("AOrdTop.iv4", 0, ord, ordModule.IvTopLn)
                    rwmod.saveOrder("A", ord)
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The control is fetched through Run at the moment of the press, then clicked.
    ''' </summary>
    Private Sub Press(ByVal button As Func(Of Control))
        Click(Run(button))
    End Sub

    ' Exports through the screen's print button, utilform's Export and each format button in turn;
    ' every export must write one file in the data folder, which is checked for the name.
    Private Sub ExportEachFormat(ByVal dir As String, ByVal printBut As Func(Of Control), ByVal name As String)
        ' Each format is a full print run. The names are utilform button names looked up with
        ' Find, so Find's index (0) fails if no control has that name.
        For Each fmt In {"pdfbut", "Htmlbut", "DocBut", "Jpegbut", "EXCELbut"}
            ' Answer is rebuilt on each pass because it captures fmt. The PRINTOUT TYPE question
            ' always gets No, utilform gets a button press, and every other form gets OK.
            Answer = Function(f)
                         If f.Text = "PRINTOUT TYPE" Then Return DialogResult.No
                         If f Is Forms.utilform Then
                             ' While utilform's print panel is showing, Export is pressed. On the
                             ' next showing, with that panel hidden, the button named fmt is
                             ' searched for through all nested controls and pressed.
                             CType(If(Forms.utilform.PrintPanel.Visible, Forms.utilform.Exportbut, Forms.utilform.Controls.Find(fmt, True)(0)), Button).PerformClick()
                         End If
                         Return DialogResult.OK
                     End Function
            Press(printBut)
            ' Single demands exactly one file in the folder whose name starts with the
            ' documents\computer1\ prefix. This is why each export's file is deleted at the end of
            ' its pass.
            Dim file = Directory.GetFiles(dir).Single(Function(f) Path.GetFileName(f).StartsWith("documents\computer1\"))
            Dim text = IO.File.ReadAllText(file)
            Select Case fmt
                Case "pdfbut"
                    Assert.EndsWith("Page.PDF", file)
                    ' pdftotext with - as its output writes the PDF's text to standard output.
                    ' That text replaces the raw file contents read above.
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    text = p.StandardOutput.ReadToEnd()
                Case "Htmlbut" : Assert.EndsWith("page.HTM", file)
                Case "DocBut" : Assert.EndsWith("page.DOC", file) : Assert.StartsWith("{\rtf1", text)
                Case "Jpegbut"
                    Assert.EndsWith("page.JPG", file)
                    ' An image has no text to search, so only its height is checked, and text is
                    ' set to name so the check below passes.
                    Assert.Equal(1169, Image.FromFile(file).Height)
                    text = name
                Case "EXCELbut"
                    Assert.EndsWith("page.XLS", file)
                    ' NPOI opens the .xls workbook and takes its first sheet. Rows 0 to LastRowNum
                    ' are walked to find the first row with a cell equal to name, ignoring case,
                    ' and that row's cells are joined with |.
                    Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(file)).GetSheetAt(0)
                    Dim row = Enumerable.Range(0, sheet.LastRowNum + 1).Select(Function(r) sheet.GetRow(r)).First(Function(r) r.Cells.Any(Function(c) c.StringCellValue.ToUpper() = name.ToUpper()))
                    text = String.Join("|", row.Cells.Select(Function(c) c.StringCellValue))
            End Select
            ' Both sides are upper-cased so case is ignored, e.g. BOLT BROTHERS is found in text
            ' that reads Bolt Brothers.
            Assert.Contains(name.ToUpper(), text.ToUpper())
            IO.File.Delete(file)
        Next
    End Sub

    ''' <summary>
    ''' Two suppliers each get an order. All orders for all accounts are listed, and that list is
    ''' exported in every format, each export checked for the second name.
    ''' </summary>
    <Fact>
    Public Sub OrdersListExportsInEachFormat()
        Dim dir = NewDataFolder()
        StartProgram()
        AddData("Acme Widgets", "Bolt Brothers")
        Press(Function() Forms.ordform.listallbut)
        Press(Function() Forms.listForm.AllActBut)
        Press(Function() Forms.listForm.OkAllBut)
        ExportEachFormat(dir, Function() Forms.listForm.printBut, "Bolt Brothers")
    End Sub

    <Fact>
    Public Sub SupplierListExportsInEachFormat()
        Dim dir = NewDataFolder()
        StartProgram()
        AddData("Acme Widgets", "Bolt Brothers")
        Press(Function() Forms.ordform.addbut)
        ' Row 0 gets the focus before the supplier screen is printed; Acme Widgets is the name
        ' every export must hold.
        Run(Sub() Forms.custForm.custlist.Items(0).Focused = True)
        ExportEachFormat(dir, Function() Forms.custForm.printBut, "Acme Widgets")
    End Sub

    <Fact>
    Public Sub MisspeltNoteIsMarkedAndTheSpellingDialogCorrectsIt()
        NewDataFolder()
        StartProgram()
        AddData("Acme Widgets")
        Press(Function() Forms.ordform.addbut)
        Run(Sub() Forms.custForm.custlist.Items(0).Focused = True)
        ' Nothing is returned for the input form so it stays open for the test to type into; any
        ' other form is answered OK.
        Answer = Function(f) If(f Is Forms.custInputForm, Nothing, DialogResult.OK)
        ' The Change press runs on a pool thread because it does not come back while the input
        ' form is open. It is waited on at the end, after Cancel closes the form.
        Dim editing = Task.Run(Sub() Press(Function() Forms.custForm.changebut))
        Pump(1000)
        ' Focusing and typing happen in one Run, so the colour read back is the one the text
        ' change left.
        Dim colour = Run(Function()
                             Forms.custInputForm.notesbox.Focus()
                             Forms.custInputForm.notesbox.Text = "Deliver tomorow"
                             Return Forms.custInputForm.notesbox.ForeColor
                         End Function)
        ' Red marks the note as holding a misspelt word, here tomorow.
        Assert.Equal(Color.Red, colour)
        ' With the spelling dialog answered OK, the note must come back as tomorrow and no longer
        ' red.
        Press(Function() Forms.custInputForm.spellnoteBut)
        Assert.Equal("Deliver tomorrow", Run(Function() Forms.custInputForm.notesbox.Text))
        Assert.NotEqual(Color.Red, Run(Function() Forms.custInputForm.notesbox.ForeColor))
        ' From here on every form gets Cancel, which closes the input form so the pending Change
        ' press can end. Wait rethrows any exception that press raised.
        Answer = Function(f) DialogResult.Cancel
        editing.Wait()
    End Sub

    <Fact>
    Public Sub PartsPanelListsThePbfFilesOfTheDataFolder()
        Dim dir = NewDataFolder()
        ' Two .pbf files with differently cased extensions and one .txt file, all empty. Only the
        ' first two may be listed, in this order.
        For Each f In {"Stock.Pbf", "tools.pbf", "notes.txt"}
            File.WriteAllText(Path.Combine(dir, f), "")
        Next
        StartProgram()
        Press(Function() Forms.ordform.addbut)
        Press(Function() Forms.custForm.stockfindbut)
        Dim listed = Run(Function()
                             Forms.custForm.fileBox.Focus()
                             Return Forms.custForm.FileListBox.Items.Cast(Of String).ToArray()
                         End Function)
        Assert.Equal({"Stock.Pbf", "tools.pbf"}, listed)
    End Sub

    ''' <summary>
    ''' Runs line through bash -c and returns its standard output. The line is wrapped in double
    ''' quotes, so it must hold none itself.
    ''' </summary>
    Private Function Command(ByVal line As String) As String
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c """ & line & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to the end before WaitForExit, so a child that fills the pipe is never
        ' left blocked while the test waits on it.
        Command = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
    End Function

    ''' <summary>
    ''' Every control under c at any depth, each one followed by its own descendants, gathered by
    ''' recursion.
    ''' </summary>
    Private Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Descendants(k)))
    End Function

    <Fact>
    Public Sub PrinterSetupMakesTheChosenPrinterTheDefault()
        ' The output of lpstat -d ends with the current default printer's name. The last word is
        ' kept so the default can be put back afterwards.
        Dim before = Command("lpstat -d").Split(" "c).Last().Trim()
        ' A second printer like the machine's PDF one, so what is printed meanwhile lands there too.
        Command("lpadmin -p OrderTestPrinter -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E")
        ' Try/Finally restores the default and removes the test printer even when an assert fails.
        Try
            NewDataFolder()
            StartProgram()
            AddData("Acme Widgets")
            Press(Function() Forms.ordform.addbut)
            Run(Sub() Forms.custForm.custlist.Items(0).Focused = True)
            ' Counts utilform showings: the first presses Printtobut and every later one PExitbut.
            Dim panels = 0
            Answer = Function(f)
                         If f.Text = "PRINTOUT TYPE" Then Return DialogResult.No
                         If f Is Forms.utilform Then
                             panels += 1
                             CType(If(panels = 1, Forms.utilform.Printtobut, Forms.utilform.PExitbut), Button).PerformClick()
                         End If
                         If f.Text = "Print" Then
                             ' The Print dialog's only ComboBox is set to the test printer and its
                             ' OK button clicked. Nothing is returned because OK has already been
                             ' pressed.
                             Descendants(f).OfType(Of ComboBox).Single().SelectedItem = "OrderTestPrinter"
                             Descendants(f).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                             Return Nothing
                         End If
                         Return DialogResult.OK
                     End Function
            Press(Function() Forms.custForm.printBut)
            ' The printer chosen in the dialog must now be the system default that lpstat reports.
            Assert.Contains("OrderTestPrinter", Command("lpstat -d"))
        Finally
            ' Puts back the default read at the start, with lpoptions' output thrown away, and
            ' deletes the test printer.
            Command("lpoptions -d " & before & " >/dev/null; lpadmin -x OrderTestPrinter")
        End Try
    End Sub
End Class
