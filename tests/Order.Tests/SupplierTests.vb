Imports System.IO

Public Class SupplierTests

    ''' <summary>
    ''' The name column, SubItems(1), of every row in display order, trimmed and joined with commas;
    ''' an empty list gives an empty string.
    ''' </summary>
    Private Function Rows() As String
        Return Run(Function()
                       Dim l = Forms.custForm.custlist
                       Return String.Join(",", Enumerable.Range(0, l.Items.Count).Select(Function(i) Trim(l.Items(i).SubItems(1).Text)))
                   End Function)
    End Function

    ''' <summary>Opens custInputForm on row i with Change, lets edit fill it, and presses OK.</summary>
    Private Sub ChangeRow(ByVal i As Integer, ByVal edit As Action)
        PickRow(i)
        ' Answer can be asked about the input form more than once. While topLabel is blank the
        ' form is not filled yet, so nothing is done.
        Answer = Function(f)
                     If f Is Forms.custInputForm Then
                         ' its VisibleChanged lets timers run before it fills the boxes
                         If Forms.custInputForm.topLabel.Text = "" Then Return Nothing
                         ' Tag reads answered only while edit runs and OK is pressed, and is
                         ' cleared afterwards.
                         f.Tag = "answered"
                         edit()
                         PressNow(Forms.custInputForm.okbut)
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        ' topLabel is blanked before Change is pressed, so text left from an earlier opening
        ' cannot make the check above act before the form is filled.
        Run(Sub() Forms.custInputForm.topLabel.Text = "")
        Press(Function() Forms.custForm.changebut)
    End Sub

    <Fact>
    Public Sub SupplierListSortsTypesAheadAndShowsTheMemo()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        ' mid tools is typed in lower case; the list shows it as Mid Tools, in name order.
        AddSupplier("mid tools", "Hobart", "call first")
        Assert.Equal("Alpha Bolts,Mid Tools,Zeta Pipes", Rows())
        ' The private column-click handler is called by reflection for column 0. The rows then
        ' come back in the order they were added: records 2, 3 and 4.
        Run(Sub() Forms.custForm.GetType().GetMethod("custlist_ColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.custForm, {Nothing, New ColumnClickEventArgs(0)}))
        Assert.Equal("Zeta Pipes,Alpha Bolts,Mid Tools", Rows())
        ' Typing m moves the focus to the first row whose name starts with M.
        Run(Sub() Forms.custForm.GetType().GetMethod("custlist_KeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.custForm, {Nothing, New KeyPressEventArgs("m"c)}))
        Assert.Equal("Mid Tools", Run(Function() Trim(Forms.custForm.custlist.FocusedItem.SubItems(1).Text)))
        ' Running Timer1 lets the focused supplier's memo, call first, show with its * mark.
        Run(Sub() Forms.custForm.Timer1.Enabled = True)
        Pump()
        Assert.Equal("Memo: *call first", Run(Function() Forms.custForm.MemoLabel.Text))
    End Sub

    <Fact>
    Public Sub AddChangeDeleteAndUndeleteASupplier()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        ' an empty name on a new supplier asks to drop it, and No keeps the form open
        Answer = Function(f)
                     If f Is Forms.custInputForm Then
                         If Forms.custInputForm.topLabel.Text = "" Then Return Nothing
                         f.Tag = "answered"
                         f.BeginInvoke(Sub()
                                           Forms.custInputForm.namebox.Text = ""
                                           PressNow(Forms.custInputForm.okbut)
                                           f.Tag = Nothing
                                           Forms.custInputForm.namebox.Text = "Kappa Nuts"
                                           PressNow(Forms.custInputForm.okbut)
                                       End Sub)
                         Return Nothing
                     End If
                     Return DialogResult.No
                 End Function
        Run(Sub() Forms.custInputForm.topLabel.Text = "")
        Press(Function() Forms.custForm.addbut)
        Assert.Contains(Seen, Function(m) m.Contains("delete this NEW Contact"))
        ' Kappa Nuts takes its place in name order between the other two.
        Assert.Equal("Alpha Bolts,Kappa Nuts,Zeta Pipes", Rows())
        ' change: swap postal and delivery address
        ChangeRow(2, Sub()
                         Forms.custInputForm.AddressBox2.Text = "1 Dock Rd"
                         PressNow(Forms.custInputForm.swapBut)
                     End Sub)
        Run(Sub() loadone("SNamedata.bw1", 0, 2, 10, custln))
        ' After the swap, record 2's postal address is 1 Dock Rd, its delivery city is City Of
        ' Zeta Pipes, and locktag0 is 0.
        Assert.Equal("1 Dock Rd|City Of Zeta Pipes|0", Trim(custrec0.add0) & "|" & Trim(custrec0.Dcity0) & "|" & custrec0.locktag0)
        Assert.Contains("1 Dock Rd", Run(Function() Forms.custForm.custlist.Items(2).SubItems(3).Text))
        ' delete Alpha (record 3), then undelete it
        PickRow(0)
        Answer = Function(f) DialogResult.OK
        ' Confirming the delete blanks record 3's name in the file; undelete later writes Alpha
        ' Bolts back there.
        Press(Function() Forms.custForm.deletebut)
        Assert.Equal("Kappa Nuts,Zeta Pipes", Rows())
        Run(Sub() loadone("SNamedata.bw1", 0, 3, 10, custln))
        Assert.Equal("", Trim(custrec0.name0))
        Press(Function() Forms.custForm.undeletebut)
        Assert.Equal("Alpha Bolts,Kappa Nuts,Zeta Pipes", Rows())
        Run(Sub() loadone("SNamedata.bw1", 0, 3, 10, custln))
        Assert.Equal("Alpha Bolts", Trim(custrec0.name0))
    End Sub

    <Fact>
    Public Sub AltAAddsANewSupplierThoughTheKeysReleaseReachesTheList()
        StartWithSuppliers("Alpha Co", "Beta Co")
        PickRow(0)
        ' Mono: Alt+A opens the new supplier's window, and the key's release then reaches the list
        Run(Sub() AddHandler Forms.custInputForm.VisibleChanged, Sub() Forms.custForm.GetType().GetMethod("custlist_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.custForm, {Nothing, New KeyEventArgs(Keys.A)}))
        AddSupplier("Gamma Co", "Hobart")
        Assert.Equal("Alpha Co,Beta Co,Gamma Co", Rows())
    End Sub

    <Fact>
    Public Sub UndeleteIsRefusedOnceTheSlotIsRefilled()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        PickRow(0)
        Answer = Function(f) DialogResult.OK
        Press(Function() Forms.custForm.deletebut)
        ' custdelnum holds the deleted record, 3, for undelete to use.
        Assert.Equal(3, custdelnum)
        ' the next new supplier takes the freed record 3
        AddSupplier("Beta Rivets", "Perth")
        Assert.Equal(3, custrecnum)
        Answer = Function(f) DialogResult.OK
        ' Record 3 has been reused by Beta Rivets, so undelete reports RE-FILLED, clears
        ' custdelnum and leaves the list unchanged.
        Press(Function() Forms.custForm.undeletebut)
        Assert.Contains(Seen, Function(s) s.Contains("RE-FILLED"))
        Assert.Equal(0, custdelnum)
        Assert.Equal("Beta Rivets,Zeta Pipes", Rows())
    End Sub

    <Fact>
    Public Sub FindSuppliersByChosenFieldsAndSaveTheTicks()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts", "Mid Tools", "Ark Tubes")
        Press(Function() Forms.custForm.findBut)
        Run(Sub()
                ' Every field tick is cleared except city, so only cities are searched. "of a"
                ' matches City Of Alpha Bolts and City Of Ark Tubes, but not the Zeta or Mid
                ' cities.
                For Each ck In {Forms.custForm.NameCk, Forms.custForm.FirstCk, Forms.custForm.AddCk, Forms.custForm.PostCk, Forms.custForm.PhCk, Forms.custForm.ContactCk, Forms.custForm.SpareCk, Forms.custForm.CodeCk, Forms.custForm.MobCk, Forms.custForm.EmailCk}
                    ck.Checked = False
                Next
                Forms.custForm.cityCk.Checked = True
                Forms.custForm.findTextBox.Text = "of a"
                Forms.custForm.findLetBox.Text = ""
            End Sub)
        ' The ticks are saved at this point, with city on and name off. Name is ticked later
        ' without saving, which is why the file reads 10 below.
        Press(Function() Forms.custForm.findsavebut)
        Press(Function() Forms.custForm.findOkBut)
        Assert.Equal("Alpha Bolts,Ark Tubes", Rows())
        ' find within the list found: letters only; the first one found stays
        Run(Sub()
                Forms.custForm.findTextBox.Text = ""
                Forms.custForm.findLetBox.Text = "a"
            End Sub)
        ' A sub-find keeps only those found rows whose names begin with the letter: a keeps both,
        ' z keeps none.
        Press(Function() Forms.custForm.SubFindBut)
        Assert.Equal("Alpha Bolts,Ark Tubes", Rows())
        Run(Sub() Forms.custForm.findLetBox.Text = "z")
        Press(Function() Forms.custForm.SubFindBut)
        Assert.Equal("", Rows())
        ' letters and text over all suppliers
        Run(Sub()
                Forms.custForm.findTextBox.Text = "pipes"
                Forms.custForm.NameCk.Checked = True
                ' A new find over all suppliers needs both the text pipes in the name or city and
                ' a first letter of Z or M. Mid Tools has the letter but no pipes, so only Zeta
                ' Pipes is left.
                Forms.custForm.findLetBox.Text = "ZM"
            End Sub)
        Press(Function() Forms.custForm.findOkBut)
        Assert.Equal("Zeta Pipes", Rows())
        ' Exit leaves find mode with the full list
        Press(Function() Forms.custForm.exitbut)
        ' Exit brings back the full list of four, counted in custtempendi.
        Assert.Equal(4, custtempendi)
        Run(Sub() loadone("OrdSetup1.fil", 0, 1, 7, compsetupln))
        ' findCity0 then findName0, as saved: 1 and 0.
        Assert.Equal("10", CompSetup0.findCity0 & CompSetup0.findName0)
    End Sub

    <Fact>
    Public Sub SuppliersWithPartsNeededAndBackOrders()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts", "Mid Tools")
        ' a stock file written with rwmod: part, supplier record, stock, back orders, on order, reorder at
        Run(Sub()
                Dim n = 0
                ' Parts belong to supplier records 2, 3, 4 and 4 (Zeta, Alpha, Mid). Each of those
                ' suppliers has a part whose stock of 1 is below its reorder level of 5, 2 or 2.
                ' Only P2, Alpha's, has back orders (4).
                For Each pr As String In {"P1,2,1,0,0,5", "P2,3,1,4,0,2", "P3,4,1,0,9,2", "P4,4,0,0,0,0"}
                    Dim v = pr.Split(","c)
                    n += 1
                    partrec0.partnum0 = v(0)
                    partrec0.SuppAct0 = v(1)
                    partrec0.Stock0 = v(2)
                    partrec0.backord0 = v(3)
                    partrec0.OnOrder0 = v(4)
                    partrec0.ReOrderAt0 = v(5)
                    ' Part n is written as record n of Stock.Pbf, 1 to 4.
                    saveone("Stock.Pbf", 0, n, 1, 416)
                Next
            End Sub)
        Press(Function() Forms.custForm.stockfindbut)
        ' fileBox names the stock file without its extension.
        Run(Sub() Forms.custForm.fileBox.Text = "Stock")
        Press(Function() Forms.custForm.needBut)
        Assert.Equal("Alpha Bolts,Mid Tools,Zeta Pipes", Rows())
        Press(Function() Forms.custForm.stockfindbut)
        Press(Function() Forms.custForm.fBOrderBut)
        Assert.Equal("Alpha Bolts", Rows())
        ' a missing stock file flags nobody
        Run(Sub() Forms.custForm.fileBox.Text = "Nofile")
        Press(Function() Forms.custForm.needBut)
        Assert.Equal("", Rows())
        Press(Function() Forms.custForm.exitbut)
        Assert.Equal(3, custtempendi)
    End Sub

    <Fact>
    Public Sub PrintOneSupplierAndTheList()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        Dim printYes As DialogResult = DialogResult.Yes
        ' utilform is answered by pressing Print, and every other question gets printYes. Yes on
        ' the first print gives only the picked supplier; No on the second gives the whole list.
        Answer = Function(f)
                     If f Is Forms.utilform Then
                         f.Tag = "answered"
                         PressNow(Forms.utilform.Printbut)
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     Return printYes
                 End Function
        ' Row 1 in name order is Zeta Pipes.
        PickRow(1)
        Dim t = Now
        Press(Function() Forms.custForm.printBut)
        Dim one = PrintedText(t, "Zeta Pipes")
        Assert.Contains("Zeta Pipes", one)
        Assert.DoesNotContain("Alpha Bolts", one)
        printYes = DialogResult.No
        ' A pause so the second print's start time t falls clearly after the first print.
        Threading.Thread.Sleep(1500)
        t = Now
        Press(Function() Forms.custForm.printBut)
        Dim list = PrintedText(t, "Alpha Bolts")
        Assert.Contains("Alpha Bolts", list)
        Assert.Contains("Zeta Pipes", list)
    End Sub

    <Fact>
    Public Sub PrintOnTheSupplierWindowLeavesItInFrontToTypeInAndSave()
        ' Under a window manager, which would keep the tool windows over the print menu.
        Dim wm = Process.Start("openbox")
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        PickRow(0)
        Answer = Function(f)
                     ' Once filled, the input form is printed with real mouse clicks. The print
                     ' menu is then left with Exit, and the contact is typed and saved, also with
                     ' real clicks.
                     If f Is Forms.custInputForm AndAlso Forms.custInputForm.topLabel.Text <> "" Then
                         f.Tag = "answered"
                         Clicks(Forms.custInputForm.Printbut)
                     ElseIf f Is Forms.utilform Then
                         ' a user clicks the menu's Exit, then into a field, types Ann and clicks Ok Save
                         f.Tag = "answered"
                         Clicks(Forms.utilform.PExitbut, Forms.custInputForm.Contactbox, "Ann", Forms.custInputForm.okbut)
                     End If
                     Return Nothing
                 End Function
        ' a window left behind the list or the menu would never close: end both so the test fails rather than hangs
        Threading.Tasks.Task.Delay(15000).ContinueWith(Sub(x) Run(Sub()
                                                                   For Each w As Form In {Forms.utilform, Forms.custInputForm}
                                                                       If w.Visible Then w.DialogResult = DialogResult.Cancel
                                                                   Next
                                                               End Sub))
        Run(Sub() Forms.custInputForm.topLabel.Text = "")
        Try
            Press(Function() Forms.custForm.changebut)
        Finally
            ' The window manager is stopped even when the Change press fails.
            wm.Kill()
        End Try
        ' Row 0 is Alpha Bolts, record 3, which must now have Ann as its contact.
        Run(Sub() loadone("SNamedata.bw1", 0, 3, 10, custln))
        Assert.Equal("Alpha Bolts|Ann", Trim(custrec0.name0) & "|" & Trim(custrec0.contact0))
    End Sub

    ''' <summary>A user's real clicks on the controls and typing of the strings, in turn, from a second on.</summary>
    Private Sub Clicks(ByVal ParamArray steps() As Object)
        ' The script starts after a one-second sleep, and the process is not waited on, so the
        ' caller returns while the clicks are still running.
        Dim script = "sleep 1"
        For Each st In steps
            If TypeOf st Is String Then
                ' Strings go into the script as unquoted shell words, so only text with no spaces
                ' or shell characters is typed as given.
                script &= "; xdotool type --delay 50 " & CStr(st)
            Else
                ' Each control is clicked 8 pixels in from its top-left corner, in screen points
                ' worked out when Clicks is called, with a one-second sleep after each click.
                Dim pt = CType(st, Control).PointToScreen(New Point(8, 8))
                script &= String.Format("; xdotool mousemove {0} {1} click 1; sleep 1", pt.X, pt.Y)
            End If
        Next
        Process.Start("sh", "-c """ & script & """")
    End Sub

    <Fact>
    Public Sub DocumentsOfASupplier()
        Dim dir = StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        ' A text file outside the data folder, with a random six-character part in its name, to be
        ' dragged in.
        Dim plan = Path.Combine(Path.GetTempPath(), "plan" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt")
        File.WriteAllText(plan, "price list")
        ' Calls the form's private drop handler with a file drop of one path, as a drag from
        ' outside would.
        Dim dragIn As Action(Of String) = Sub(f) Forms.docmanform.GetType().GetMethod("DocList_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.docmanform, {Nothing, New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {f}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Dim steps As New List(Of Action) From {
            Sub()
                PressNow(Forms.docmanform.AddWebBut)
                Forms.docmanform.WebAddbox.Text = "has space.example"
                PressNow(Forms.docmanform.OkNewWebBut)
            End Sub,
            Sub()
                Forms.docmanform.WebAddbox.Text = "www.example.com"
                PressNow(Forms.docmanform.OkNewWebBut)
            End Sub,
            Sub()
                ' a folder dragged in can't be copied, so no link is saved for it
                dragIn(Path.GetDirectoryName(plan))
                PressNow(Forms.docmanform.docOKsave)
                PressNow(Forms.docmanform.ExitNewDocBut)
            End Sub,
            Sub()
                ' a file dragged in from outside the data folder
                dragIn(plan)
                Forms.docmanform.NewNoteBox.Text = "prices"
                PressNow(Forms.docmanform.docOKsave)
            End Sub,
            Sub() PressNow(Forms.docmanform.ExitBut)}
        Answer = Function(f)
                     If f Is Forms.docmanform Then
                         ' run after this answer, so message boxes the steps open get answered
                         f.Tag = "answered"
                         f.BeginInvoke(Sub()
                                           For Each st As Action In steps
                                               st()
                                           Next
                                           f.Tag = Nothing
                                       End Sub)
                         Return Nothing
                     End If
                     ' Any form other than the document form, such as the message boxes the steps
                     ' open, is answered Yes.
                     Return DialogResult.Yes
                 End Function
        ' Row 1 is Zeta Pipes, record 2, so the copy is named 2_ plus the dragged file's name,
        ' with a .Txt extension, in the docman folder.
        PickRow(1)
        Press(Function() Forms.custForm.DocBut)
        Assert.Contains(Seen, Function(m) m.Contains("Spaces"))
        Assert.Contains(Seen, Function(m) m.Contains("could not be copied"))
        ' The first three document names are read; one is the web link and one is the copied file.
        Dim docs = Run(Function() Forms.docmanform.Docman0.Take(3).Select(Function(d) Trim(d.docname0)).ToList())
        Assert.True(Run(Function() Forms.custForm.Enabled), "custForm disabled after docman")
        Assert.Contains("http://www.example.com", docs)
        Dim copy = docs.Single(Function(d) d.EndsWith(".Txt"))
        Assert.Equal(dir & "\docman\2_" & Path.GetFileNameWithoutExtension(plan) & ".Txt", copy)
        Assert.Equal("price list", File.ReadAllText(copy))
        Run(Sub() loadone("SNamedata.bw1", 0, 2, 10, custln))
        ' doc0 becomes 1 once the supplier has documents.
        Assert.Equal("1", custrec0.doc0)
        ' an order with no documents lists none after the supplier's two
        Run(Sub()
                ' With DocManType 1 the form is shown for an order that has no documents, so the
                ' list must be empty.
                DocManType = 1
                Forms.docmanform.Show()
            End Sub)
        Assert.Equal(0, Run(Function() Forms.docmanform.DocList.VirtualListSize))
        Run(Sub()
                Forms.docmanform.Hide()
                DocManType = 0
            End Sub)
        ' delete both: the file goes with its link; then the supplier's flag goes off
        Dim del As Action = Sub()
                                Forms.docmanform.DocList.Items(0).Focused = True
                                Forms.docmanform.DocList.Items(0).Selected = True
                                PressNow(Forms.docmanform.DelDocBut)
                            End Sub
        ' Each del removes whichever item is first at that moment, so two calls remove both
        ' documents.
        steps = New List(Of Action) From {del, del, Sub() PressNow(Forms.docmanform.ExitBut)}
        PickRow(1)
        Press(Function() Forms.custForm.DocBut)
        Assert.False(File.Exists(copy))
        Run(Sub() loadone("SNamedata.bw1", 0, 2, 10, custln))
        Assert.Equal("0", custrec0.doc0)
    End Sub

    <Fact>
    Public Sub APictureDocumentShowsInThePreview()
        StartWithSuppliers("Zeta Pipes")
        Dim pic = Path.Combine(Path.GetTempPath(), "pic" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".png")
        ' A 7 by 5 PNG in the temp folder.
        Using b As New Bitmap(7, 5)
            b.Save(pic, Imaging.ImageFormat.Png)
        End Using
        ' Answer is asked repeatedly while the document form is open; ticks counts those calls.
        Dim ticks = 0, sizes As New List(Of String)
        Answer = Function(f)
                     If f IsNot Forms.docmanform Then Return DialogResult.Yes
                     Dim d = Forms.docmanform
                     ticks += 1
                     ' On the first call of the first opening the list is empty, so the picture is
                     ' dropped in and saved. On the second opening it is read back from the file
                     ' instead.
                     If ticks = 1 AndAlso d.DocList.Items.Count = 0 Then
                         Dim drop As New DataObject(DataFormats.FileDrop, New String() {pic})
                         d.GetType().GetMethod("DocList_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Nothing, New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                         PressNow(d.docOKsave)
                     End If
                     ' The list is clicked on the first call so the preview has a document to
                     ' show.
                     If ticks = 1 Then PressNow(d.DocList)
                     ' a second for the preview, and for Mono's background load of it
                     If ticks = 20 Then sizes.Add(d.PictureBox1.Image.Size.ToString()) : PressNow(d.ExitBut) : ticks = 0
                     Return Nothing
                 End Function
        PickRow(0)
        Press(Function() Forms.custForm.DocBut)
        ' again, with the list read back from the file
        Press(Function() Forms.custForm.DocBut)
        Assert.Equal({"{Width=7, Height=5}", "{Width=7, Height=5}"}, sizes)
    End Sub

    <Fact>
    Public Sub RenameASalespersonAndListTheSuppliersOrders()
        StartWithSuppliers("Zeta Pipes", "Alpha Bolts")
        NewOrder(1)
        Press(Function() Forms.ordform.addbut)
        PickRow(1)
        Press(Function() Forms.custForm.Selectbut)
        Answer = Function(f)
                     If f.Text = "Change Sales person" Then
                         ' The text box is looked for among the dialog's controls and their direct
                         ' children only.
                         Dim boxes = f.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(x.Controls.Cast(Of Control)))
                         boxes.OfType(Of TextBox).First().Text = "jo bloggs"
                     End If
                     Return DialogResult.OK
                 End Function
        ' Combo index 1 is user record 2, whose name is retyped as jo bloggs and must be saved in
        ' title case.
        Run(Sub() Forms.custForm.salesCombo.SelectedIndex = 1)
        Press(Function() Forms.custForm.UserChangeBut)
        Run(Sub()
                ' The name in memory is blanked first, so the assert sees what is read back from
                ' UserName.fil.
                User0(2).username0 = ""
                loadone("UserName.fil", 0, 2, 4, Userln)
            End Sub)
        Assert.Equal("Jo Bloggs", Trim(User0(2).username0))
        Assert.EndsWith("Jo Bloggs", Run(Function() CStr(Forms.custForm.salesCombo.Items(1))))
        ' no salesperson chosen
        Run(Sub() Forms.custForm.salesCombo.SelectedIndex = -1)
        Press(Function() Forms.custForm.UserChangeBut)
        Assert.Contains(Seen, Function(s) s.Contains("Select a place"))
        Press(Function() Forms.custForm.ExitNewBut)
        ' the supplier's last order, then its list of orders
        Press(Function() Forms.custForm.LastInvBut)
        Assert.True(Run(Function() Forms.ordTopForm.Visible))
        Assert.Equal("A1 Zeta Pipes", Pre & InvNumber & " " & Trim(IvTopRec0.name0))
        Run(Sub()
                Forms.ordTopForm.Hide()
                Forms.custForm.Show()
            End Sub)
        PickRow(1)
        Press(Function() Forms.custForm.listbut)
        Assert.True(Run(Function() Forms.listForm.Visible))
        Assert.Equal("List Orders For Account 2", Run(Function() Forms.listForm.FindTopLabel.Text))
        Run(Sub() Forms.listForm.Hide())
        ' a supplier with no orders has no last order
        Run(Sub() Forms.custForm.Show())
        PickRow(0)
        ' Seen is cleared so only this press's message is checked.
        Seen.Clear()
        Press(Function() Forms.custForm.LastInvBut)
        Assert.Contains(Seen, Function(s) s.Contains("No last Order"))
    End Sub

    <Fact>
    Public Sub LoadcustReadsEveryFieldWhereItWasWritten()
        Dim dir = NewDataFolder()
        ' fewer than two records: a new list in memory with the cash supplier only
        Run(Sub() Loadcust("SNamedata.bw1", custendi, custln))
        Assert.Equal(1, custendi)
        Assert.Contains(Seen, Function(s) s.Contains("Starting a new Supplier file"))
        StartProgram()
        Press(Function() Forms.ordform.addbut)
        Answer = Function(f)
                     If f Is Forms.custInputForm Then
                         f.Tag = "answered"
                         With Forms.custInputForm
                             .namebox.Text = "zeta pipes" : .Firstbox.Text = "jo" : .Contactbox.Text = "ann lee"
                             .Addressbox1.Text = "1 high st" : .citybox1.Text = "perth" : .Pcodebox1.Text = "6000"
                             .AddressBox2.Text = "2 dock rd" : .cityBox2.Text = "fremantle" : .PcodeBox2.Text = "6160"
                             .phbox.Text = "0891234567" : .Faxbox.Text = "0891234568" : .mobBox.Text = "0412345678"
                             .Termsbox.Text = "30" : .SpareBox.Text = "spare1" : .CodeBox.Text = "code1"
                             .PointBALBox.Text = "12.5" : .LastINVbox.Text = "A7" : .LastDatebox.Text = "01-02-2024"
                             .MDBox.Text = "D" : .acctbox.Text = "ACC9" : .taxbox.Text = "TX55"
                             .EmailBox.Text = "Sales@Zeta.example" : .LinkBox.Text = "0" : .docCk.Checked = True
                             .mailOpt2.Checked = True
                             PressNow(.okbut)
                         End With
                         f.Tag = Nothing
                         Return Nothing
                     End If
                     Return DialogResult.OK
                 End Function
        Press(Function() Forms.custForm.addbut)
        Run(Sub() Loadcust("SNamedata.bw1", custendi, custln))
        Assert.Equal(2, custendi)
        ' Record 2's text fields come back title-cased, and custnum0 is padded to five digits as
        ' 00002.
        Dim r = custaray0(2)
        Assert.Equal("00002|Zeta Pipes|Jo|Ann Lee|1 High St|Perth|6000|2 Dock Rd|Fremantle|6160",
                     String.Join("|", {r.custnum0, r.name0, r.first0, r.contact0, r.add0, r.city0, r.post0, r.Dadd0, r.Dcity0, r.Dpost0}.Select(Function(x) Trim(x))))
        ' The balance 12.5 is stored as 0000000012.50 and the e-mail lowercased, while spare and
        ' code stay as typed. rate0 C and add2Tag0 1 are set without being typed, and the doc tick
        ' shows as doc0 1.
        Assert.Equal("0891234567|0891234568|0412345678|30|spare1|code1|0000000012.50|A7|01-02-2024|C|D|ACC9|TX55|sales@zeta.example|0|1|0|1|0|1",
                     String.Join("|", {r.ph0, r.fax0, r.MOB0, r.term0, r.spare10, r.code0, r.pointBAL0, r.lastinv0, r.lastdate0, r.rate0, r.md0, r.credact0, r.taxnum0, r.email0, r.LINK0, r.add2Tag0, r.locktag0, r.doc0, r.ActToPay0, r.ActType0}.Select(Function(x) Trim(x))))
        ' record 1 is always the in-memory cash supplier
        Assert.Equal("*** Cash Supplier ***|R", Trim(custaray0(1).name0) & "|" & custaray0(1).rate0)
    End Sub
End Class
