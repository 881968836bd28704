''' <summary>
''' Reads and writes the program's fixed-length record files in the shared NetPath folder. Some
''' routines use the numbered-file FileOpen, FileGet and FilePut calls; others stream whole files
''' with a StreamReader and slice each record by character position into module-level arrays.
''' loadone and saveone use a numeric typ code to pick which shared record variable to move. The
''' order routines build on them: a top record, a 20-line page and an optional 60-line second page
''' travel between the files and ivlist0. The list and total loaders scan OrdTop.iv4 through filters
''' and add into shared running totals without resetting them. Every routine with its own error
''' handler, apart from LoadNetPath, retries errors 70 and 75 at one-second intervals before asking
''' the user.
''' </summary>
Module rwmod
    ''' <summary>
    ''' Holds the insortindex last passed to ArraySort.
    ''' </summary>
    Public SortIndex As Integer
    ''' <summary>
    ''' Fixed at five characters, so saveone with typ 0 always writes exactly five characters:
    ''' longer values are cut and shorter ones padded.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    Private TNetPath As String


    ''' <summary>
    ''' Sorts the elements of arr between indexes start and last in place, ordered by each element's
    ''' text form rather than by the elements themselves.
    ''' </summary>
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim I As Integer
        SortIndex = insortindex
        Dim Ub As Integer = UBound(arr)

        ' One key per element, indexes 0 to Ub, taken from each element's ToString.
        Dim BArr(Ub) As String
        For I = 0 To Ub
            BArr(I) = arr.GetValue(I).ToString
        Next

        ' Array.Sort(keys, items, index, length, comparer) reorders both arrays over the same
        ' range. length is last - start + 1, so start 2 and last 5 sort four elements and leave
        ' the rest in place. Keys compare as text, so "10" lands before "9".
        Array.Sort(BArr, arr, start, last - start + 1, Nothing)

    End Sub
    ''' <summary>
    ''' With rw 0 the whole file NetPath &amp; openname is read into textstr. Any other rw replaces
    ''' the file's contents with textstr, because the append argument is False. If a read finally
    ''' fails, textstr keeps whatever the caller passed in.
    ''' </summary>
    Public Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & openname)
        Else
            My.Computer.FileSystem.WriteAllText(NetPath & openname, textstr, False)
        End If
        Exit Sub

skiprecord:
        ' Errors 70 and 75 are what the runtime raises when access to a file is refused or the
        ' file is locked. For each of the first five, the handler waits one second and Resume
        ' repeats the failing statement. On the sixth, the style sum OkCancel 1 + YesNo 4 = 5 is
        ' the Retry/Cancel style, so the user sees Retry and Cancel. Retry resets the counter for
        ' five more silent tries; Cancel falls through to the failure message.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' Any other error, or Cancel on the lock prompt, ends here with a message.
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Unlike saveone, this uses openname as given, with no NetPath prefix. endi returns the record
    ''' count measured before writing. Only typ 30 writes anything (pupfile0 at record rcnum); any
    ''' other typ just opens, counts and closes.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0

        On Error GoTo skiprecord

        ' Random mode with record length ln. FileOpen creates the file if it is missing, and
        ' LockReadWrite keeps other processes out until FileClose. File number 1 is fixed, so the
        ' caller must not already hold number 1 open.
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        ' Record count rounded to a whole number: a 900-byte file with ln 300 gives 3, and a
        ' 1000-byte one gives 3.33, which formats to "3".
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 30 Then
            FilePut(1, pupfile0, rcnum)
        End If

        FileClose(1)
        Exit Sub

skiprecord:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' Closes file 1 in case the error came after FileOpen, and reports 0 records.
        FileClose(1)
        endi = 0
        MsgBox(" Record could not be saved " & openname & " " & Str(Err.Number) & " - " & Err.Description, CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle))


    End Sub
    ''' <summary>
    ''' Read-side twin of saveNoPath, also without the NetPath prefix. After endi is set to the
    ''' record count, typ 2 reads Utilfile0 and typ 30 reads pupfile0 from record rcnum.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If
        If typ = 30 Then
            FileGet(1, pupfile0, rcnum)
        End If

        FileClose(1)
        Exit Sub

skiprecord:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        FileClose(1)
        endi = 0

        MsgBox(" Record could not be loaded " & openname & " " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Opens NetPath &amp; openname with record length ln and copies record rcnum into the shared
    ''' variable chosen by typ; endi returns the file's record count. typ 1 to 7, 10 to 12, 14, 20
    ''' to 22, 24 and 26 read the same variables that saveone writes for those codes. For typ 2, 4
    ''' and 5 the target is the array element at index rcnum, so that array must already reach
    ''' rcnum.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(1) / ln, "0")
        ' With typ 0 and an empty file there is nothing to read. Because a Random-mode open
        ' creates a missing file, a zero-length file, including one the open has just created, is
        ' deleted here. Every other typ carries on even when the file is empty.
        If endi = 0 And typ = 0 Then
            FileClose(1)
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            Exit Sub
        End If

        If typ = 1 Then
            FileGet(1, partrec0, rcnum)
        End If
        If typ = 2 Then
            ' The record goes into cat0(rcnum): the record number doubles as the array index, and
            ' the same holds for User0 and HEAD0 below.
            FileGet(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then
            FileGet(1, CATREC0, rcnum)
        End If
        If typ = 4 Then
            FileGet(1, User0(rcnum), rcnum)
        End If
        If typ = 5 Then
            FileGet(1, HEAD0(rcnum), rcnum)
        End If
        If typ = 6 Then
            FileGet(1, AllSetup0, rcnum)
        End If
        If typ = 7 Then
            FileGet(1, CompSetup0, rcnum)
        End If
        If typ = 9 Then
            FileGet(1, CHECKcust0, rcnum)
        End If
        If typ = 10 Then
            FileGet(1, custrec0, rcnum)
        End If
        If typ = 11 Then
            ' Record 1 of the memo file is never read. Asking for it puts two spaces in TextMemo0
            ' and leaves the rest of memo0 as it was.
            If rcnum = 1 Then
                memo0.TextMemo0 = "  "
            Else
                FileGet(1, memo0, rcnum)
            End If
        End If
        If typ = 12 Then
            ' Record 1 of the notes file is treated the same way, giving two spaces in TextNotes0
            ' without a read.
            If rcnum = 1 Then
                notes0.TextNotes0 = "  "
            Else
                FileGet(1, notes0, rcnum)
            End If
        End If
        If typ = 14 Then
            FileGet(1, custbank0, rcnum)
        End If
        If typ = 20 Then
            FileGet(1, IvTopRec0, rcnum)
        End If
        If typ = 21 Then
            ' The whole line0 array is one record here, so one FileGet fills every line of the
            ' page; the blank trailing arguments take FileGet's defaults.
            FileGet(1, IvBot10.line0, rcnum, , )
        End If
        If typ = 22 Then
            ' Same whole-array read for the second page held in IvBot20.
            FileGet(1, IvBot20.line0, rcnum, , )
        End If
        If typ = 23 Then
            FileGet(1, linkpartrec0, rcnum)
        End If
        If typ = 24 Then
            FileGet(1, salefileRec0.salesmonth0, rcnum, , )
        End If
        If typ = 25 Then
            FileGet(1, Buildrec0, rcnum)
        End If
        If typ = 26 Then
            FileGet(1, pinSetup0, rcnum)
        End If
        FileClose(1)
        Exit Sub

skiprecord:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' Cancel or a non-lock error closes file 1, reports 0 records and shows the failure.
        FileClose(1)
        endi = 0
        MsgBox(" Record could not be loaded " & openname & " - " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Write-side counterpart of loadone: the shared variable chosen by typ goes to record rcnum of
    ''' NetPath &amp; openname, and endi returns the count taken before the write. A typ with no
    ''' branch, such as the 100 used by LOADInvListFile, only opens and closes the file, which
    ''' creates it if it does not exist.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)

        Dim cnt As Integer = 0
        On Error GoTo skiprecord

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(1) / ln, "0")
        If typ = 0 Then
            ' typ 0 writes the five-character reci0.
            FilePut(1, reci0, rcnum)
        End If
        If typ = 1 Then
            FilePut(1, partrec0, rcnum)
        End If
        If typ = 2 Then
            FilePut(1, cat0(rcnum), rcnum)
        End If
        If typ = 3 Then
            FilePut(1, CATREC0, rcnum)
        End If
        If typ = 4 Then
            FilePut(1, User0(rcnum), rcnum)
        End If
        If typ = 5 Then
            FilePut(1, HEAD0(rcnum), rcnum)
        End If
        If typ = 6 Then
            FilePut(1, AllSetup0, rcnum)
        End If
        If typ = 7 Then
            FilePut(1, CompSetup0, rcnum)
        End If
        If typ = 8 Then
            ' typ 8 writes one bank record, bank0(rcnum), by index; LOADFile reads all of them
            ' back.
            FilePut(1, bank0(rcnum), rcnum)
        End If

        If typ = 9 Then
            FilePut(1, temprec0, rcnum)
        End If
        If typ = 10 Then
            FilePut(1, custrec0, rcnum)
        End If
        If typ = 11 Then
            FilePut(1, memo0, rcnum)
        End If
        If typ = 12 Then
            FilePut(1, notes0, rcnum)
        End If
        If typ = 14 Then
            FilePut(1, custbank0, rcnum)
        End If
        If typ = 15 Then
            FilePut(1, LEDrec0, rcnum)
        End If
        If typ = 16 Then
            ' The document record comes from the form docmanform rather than from a module
            ' variable.
            FilePut(1, docmanform.Docrec0, rcnum)
        End If
        If typ = 20 Then
            FilePut(1, IvTopRec0, rcnum)
        End If
        If typ = 21 Then

            FilePut(1, IvBot10.line0, rcnum, , )
        End If

        If typ = 22 Then
            FilePut(1, IvBot20.line0, rcnum, , )

        End If
        If typ = 23 Then
            ' typ 23 appends: the page is written one past the last record, and rcnum, passed by
            ' reference, reports where it went. With 12 records in the file it goes to 13 and
            ' rcnum becomes 13. saveOrder relies on this to allocate a second page.
            FilePut(1, IvBot20.line0, endi + 1, , )
            rcnum = endi + 1
        End If
        If typ = 24 Then
            FilePut(1, salefileRec0.salesmonth0, rcnum, , )
        End If
        If typ = 25 Then
            FilePut(1, hotkey0(rcnum), rcnum)
        End If

        If typ = 26 Then
            FilePut(1, pinSetup0, rcnum)
        End If

        FileClose(1)

        Exit Sub
skiprecord:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(" Record could not be saved (saveone) " & openname & " - " & Str(Err.Number) & " - " & Err.Description)

    End Sub

    ''' <summary>
    ''' Applies one order line to the part record in the stock file named by the line, optionally
    ''' repricing the part first. Nothing happens when the line has no file name. AddTo 0 and a
    ''' non-zero AddTo move stock in opposite directions, so applying the same line once with each
    ''' restores the stock figures.
    ''' </summary>
    Public Sub AdjustStockAndSales(ByVal invLinedata0 As InvLine, ByVal stat As String, ByVal freight As Decimal, ByVal changePrice As Integer, ByVal AddTo As Integer)
        Dim lockCnt As Integer = 0
        If Trim(invLinedata0.FileName0) = "" Then
            Exit Sub
        End If

        Dim defFilename As String
        Dim ivsaleamount As Decimal = 0
        Dim ivqty As Decimal = 0
        ' ivqty is the quantity received and ivsaleamount the quantity still outstanding (ordered
        ' minus received), both scaled by linkQty0 when it is set. Example: Qty0 10 and
        ' TotQtyRecv0 4 give ivqty 4 and ivsaleamount 6; with linkQty0 3 they become 12 and 18.
        If Val(invLinedata0.linkQty0) <> 0 Then
            ivsaleamount = Val(invLinedata0.linkQty0) * Val(invLinedata0.Qty0)
            ivqty = Val(invLinedata0.linkQty0) * Val(invLinedata0.TotQtyRecv0)
            ivsaleamount = ivsaleamount - ivqty
        Else
            ivsaleamount = Val(invLinedata0.Qty0)
            ivqty = Val(invLinedata0.TotQtyRecv0)
            ivsaleamount = ivsaleamount - ivqty
        End If
        On Error GoTo skipstock
        ' Each line names its stock file without an extension. ".Pbf" is added, and the file is
        ' opened under NetPath with the part record length partln.
        defFilename = Trim(invLinedata0.FileName0) & ".Pbf"

        FileOpen(1, NetPath & defFilename, OpenMode.Random, , OpenShare.LockReadWrite, partln)
        Dim tempname0 As Partrec
        ' The line's recordNum0 gives the part's record position in that file.
        FileGet(1, tempname0, Val(invLinedata0.recordNum0))
        ' The record at that position must still be the same part. It is accepted if the part
        ' number, the linked part number or the start of the catalog number matches the line's
        ' part number, all compared in upper case. The catalog number is padded with 15 spaces and
        ' cut to the length of the line's part number, so part number AB12 matches catalog
        ' AB12-XL. When nothing matches, a linked line still goes ahead; an unlinked one is
        ' abandoned with a message and stock is left untouched.
        If UCase(Trim(tempname0.partnum0)) <> UCase(Trim(invLinedata0.partnum0)) Then
            If UCase(Trim(tempname0.LinkPartNum0)) <> UCase(Trim(invLinedata0.partnum0)) Then
                If Mid(UCase(Trim(tempname0.catalogNum0)) & Space(15), 1, Len(Trim(invLinedata0.partnum0))) <> UCase(Trim(invLinedata0.partnum0)) Then
                    If Val(invLinedata0.linkQty0) = 0 Then
                        FileClose(1)
                        MsgBox(UCase(Trim(invLinedata0.partnum0)) & ControlChars.CrLf _
                        & " Part Number has been changed in stock to " & ControlChars.CrLf & UCase(Trim(tempname0.partnum0)) _
                        & ControlChars.CrLf & "Stock was not updated", MsgBoxStyle.Critical, "Stock changed")
                        invLinedata0.FileName0 = " "
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Repricing is considered only when changePrice is 1 and either the line's cost differs
        ' from the part's buy price or freight is non-zero. lastbuy and lastcost keep the old
        ' figures for the averaging and markup steps below.
        If changePrice = 1 Then
            Dim lastbuy As Decimal = Val(tempname0.buy0)
            Dim lastcost As Decimal = Val(tempname0.cost0)
            CNT = 0
            If Val(tempname0.buy0) <> Val(invLinedata0.cost0) Or freight <> 0 Then
                ' Linked parts are never repriced here; the user is told to do it by hand, and the
                ' stock update below still runs.
                If Val(invLinedata0.linkQty0) <> 0 Then
                    MsgBox("The Part -> " & UCase(Trim(invLinedata0.partnum0)) & " - " & Trim(invLinedata0.partname0) _
                    & ControlChars.CrLf & "Is a linked part and it's PRICING must be changed Manually in the Stock Program.", MsgBoxStyle.Exclamation, "Price Change on Linked Part")
                Else
                    PricesDialog.Label1.Text = "The cost Price of -> " & UCase(Trim(invLinedata0.partnum0)) & " - " & Trim(invLinedata0.partname0) _
                    & ControlChars.CrLf & "Has Changed from " & Format(Val(tempname0.cost0), "c") & " to " & Format(Val(invLinedata0.cost0) + freight, "c")
                    ' The dialog is shown only while PricesDialogshow is 0. Once the user ticks
                    ' its show checkbox the flag becomes 1, and later lines reuse the dialog's
                    ' last checkbox choices without asking again.
                    If PricesDialogshow = 0 Then
                        PricesDialog.PricesDialogshowCk.Checked = False
                        PricesDialog.ShowDialog()
                        If PricesDialog.PricesDialogshowCk.Checked Then
                            PricesDialogshow = 1
                        End If

                    End If
                    If PricesDialog.NoChangeCk.Checked Then
                        GoTo skippricechange
                    End If
                    ' Replace: buy becomes the line cost, and cost becomes that cost plus the
                    ' per-unit freight.
                    If PricesDialog.changepriceCk.Checked Then
                        tempname0.buy0 = invLinedata0.cost0
                        tempname0.cost0 = Val(invLinedata0.cost0) + freight
                    End If
                    ' Average: buy becomes the stock-weighted average of the old buy price and the
                    ' line cost. cost adds the per-unit share of this delivery's freight and of
                    ' the old margin of cost over buy. Example: 10 in stock at buy 5.00 and cost
                    ' 5.50, receiving 10 at 7.00 with freight 1.00, gives buy (50 + 70) / 20 =
                    ' 6.00, an extra (10 + 5) / 20 = 0.75, and cost 6.75.
                    If PricesDialog.averageCk.Checked Then
                        Dim newbuy As Decimal = Val(tempname0.buy0) * Val(tempname0.Stock0)
                        newbuy = newbuy + Val(invLinedata0.cost0) * ivqty
                        tempname0.buy0 = Format(newbuy / (ivqty + Val(tempname0.Stock0)), "0.00")
                        tot1 = freight * ivqty
                        tot1 = tot1 + ((lastcost - lastbuy) * Val(tempname0.Stock0))
                        tot1 = Val(Format(tot1 / (ivqty + Val(tempname0.Stock0)), "0.00"))
                        tempname0.cost0 = Val(tempname0.buy0) + tot1
                    End If
                    ' Sell prices are left alone when the user asks for that or when the old cost
                    ' is zero, since each price below is divided by lastcost.
                    If PricesDialog.DontRetailCk.Checked Or lastcost = 0 Then
                        GoTo skippricechange
                    End If
                    Dim DP As String
                    ' roundCk gives two decimals; otherwise up to four are kept, so 26.4375 stays
                    ' 26.4375 while 26.4 shows as 26.40.
                    If PricesDialog.roundCk.Checked = True Then
                        DP = "0.00"
                    Else
                        DP = "0.00##"
                    End If

                    ' Each of the four sell prices keeps its old markup over cost. The tax part
                    ' returned by GetTaxF is taken off, and the rest divided by the old cost gives
                    ' the markup factor. That factor is applied to the new cost, and tax is added
                    ' back at tax0 percent. Example: old cost 10.00 and wholesale 22.00, of which
                    ' GetTaxF returns 2.00, give factor 2; a new cost of 12.00 then gives 24.00,
                    ' and 10% tax makes 26.40.
                    tax = GetTaxF(lastcost, Val(tempname0.wholeSale0), Val(tempname0.tax0), Val(tempname0.TaxBeforMarkup0))
                    tot2 = (Val(tempname0.wholeSale0) - tax) / lastcost
                    tot2 = Val(tempname0.cost0) * tot2
                    tot2 = tot2 + (tot2 * (Val(tempname0.tax0) / 100))
                    tempname0.wholeSale0 = Format(tot2, DP)


                    tax = GetTaxF(lastcost, Val(tempname0.Bulk0), Val(tempname0.tax0), Val(tempname0.TaxBeforMarkup0))
                    tot2 = (Val(tempname0.Bulk0) - tax) / lastcost
                    tot2 = Val(tempname0.cost0) * tot2
                    tot2 = tot2 + (tot2 * (Val(tempname0.tax0) / 100))
                    tempname0.Bulk0 = Format(tot2, DP)
                    tax = GetTaxF(lastcost, Val(tempname0.Trade0), Val(tempname0.tax0), Val(tempname0.TaxBeforMarkup0))
                    tot2 = (Val(tempname0.Trade0) - tax) / lastcost
                    tot2 = Val(tempname0.cost0) * tot2
                    tot2 = tot2 + (tot2 * (Val(tempname0.tax0) / 100))
                    tempname0.Trade0 = Format(tot2, DP)
                    tax = GetTaxF(lastcost, Val(tempname0.Retail0), Val(tempname0.tax0), Val(tempname0.TaxBeforMarkup0))
                    tot2 = (Val(tempname0.Retail0) - tax) / lastcost
                    tot2 = Val(tempname0.cost0) * tot2
                    tot2 = tot2 + (tot2 * (Val(tempname0.tax0) / 100))
                    tempname0.Retail0 = Format(tot2, DP)
                End If
            End If
        End If
' Stock movement by status, with AddTo 0: N takes the received quantity off stock and the
' outstanding quantity off on-order. R and C add the full quantity (outstanding plus received) to
' stock, and P takes the full quantity off. A non-zero AddTo reverses each of these.
skippricechange:
        If AddTo = 0 Then
            If InStr("N", stat) > 0 Then
                tempname0.Stock0 = Val(tempname0.Stock0) - ivqty
                tempname0.OnOrder0 = Val(tempname0.OnOrder0) - ivsaleamount
            End If
            If stat = "R" Or stat = "C" Then
                tempname0.Stock0 = Val(tempname0.Stock0) + (ivsaleamount + ivqty)
            End If
            If stat = "P" Then
                tempname0.Stock0 = Val(tempname0.Stock0) - (ivsaleamount + ivqty)
            End If

        Else
            If InStr("N", stat) > 0 Then
                tempname0.Stock0 = Val(tempname0.Stock0) + ivqty
                tempname0.OnOrder0 = Val(tempname0.OnOrder0) + ivsaleamount
            End If
            If stat = "R" Or stat = "C" Then
                tempname0.Stock0 = Val(tempname0.Stock0) - (ivsaleamount + ivqty)
            End If
            If stat = "P" Then
                tempname0.Stock0 = Val(tempname0.Stock0) + (ivsaleamount + ivqty)
            End If
        End If
        ' The changed record goes back to the position it was read from. File 1 has stayed open
        ' and locked since the read, so no other process can change the record in between.
        FilePut(1, tempname0, CLng(Val(invLinedata0.recordNum0)))
        FileClose(1)
        Exit Sub

skipstock:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            lockCnt += 1
            If lockCnt = 6 Then
                If MsgBox(defFilename & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Cancel or any other error ends here, and the part record is not written.
        FileClose(1)
        MsgBox("Stock File not found to ajust stock! Part =" & invLinedata0.partnum0 & " Record could not be saved in AdjustStock! File name =" & defFilename & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Loads one order from the book named by Prefix. The top record and the page-1 lines share
    ''' record number rcnum, while the optional second page sits at the record number stored in the
    ''' top's Page2recnum0. The top has to load first because its PageLen0 and Page2recnum0 decide
    ''' whether page 2 is read. rcnum1 only receives record counts.
    ''' </summary>
    Public Sub loadOrder(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim rcnum1 As Integer

        ' Both page buffers are cleared first, so a page that is not read never keeps lines from
        ' an earlier order.
        For I = 0 To 19
            cleanInvline(IvBot10.line0(I))
        Next
        For I = 0 To 59
            cleanInvline(IvBot20.line0(I))
        Next


        loadone(Prefix & "OrdTop.iv4", rcnum1, rcnum, 20, IvTopLn)

        loadone(Prefix & "OrdBot.iv4", rcnum1, rcnum, 21, IvbotLn)

        ' ivlist0 is 1-based: page 1 fills entries 1 to 20 and page 2 fills entries 21 to 80.
        For I = 0 To 19
            ivlist0(I + 1) = IvBot10.line0(I)
        Next
        ' A second page is read only for an order longer than 20 lines that already has a page-2
        ' record; otherwise entries 21 to 80 are blanked.
        If Val(IvTopRec0.PageLen0) > 20 And Val(IvTopRec0.Page2recnum0) > 0 Then
            loadone(Prefix & "OrdBot2.iv4", rcnum1, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            For I = 0 To 59
                ivlist0(I + 21) = IvBot20.line0(I)
            Next
        Else
            For I = 0 To 59
                cleanInvline(ivlist0(I + 21))
            Next
        End If

        ' IvListOrig0 is set to all 80 lines as loaded.
        For I = 1 To 80
            IvListOrig0(I) = ivlist0(I)
        Next

        ' The order's account number Actnum0 selects the record read from SNamedata.bw1 into
        ' custrec0 (typ 10).
        loadone("SNamedata.bw1", rcnum1, CInt(Val(IvTopRec0.Actnum0)), 10, custln)


    End Sub
    ''' <summary>
    ''' Same load as loadOrder, except that every line's TotQtyRecv0 is set to "0" as it goes into
    ''' ivlist0. As a result both ivlist0 and IvListOrig0 show nothing received.
    ''' </summary>
    Public Sub loadOrdertocopy(ByVal Prefix As String, ByVal rcnum As Integer)
        Dim rcnum1 As Integer

        For I = 0 To 19
            cleanInvline(IvBot10.line0(I))
        Next
        For I = 0 To 59
            cleanInvline(IvBot20.line0(I))
        Next


        loadone(Prefix & "OrdTop.iv4", rcnum1, rcnum, 20, IvTopLn)

        loadone(Prefix & "OrdBot.iv4", rcnum1, rcnum, 21, IvbotLn)

        For I = 0 To 19
            ivlist0(I + 1) = IvBot10.line0(I)
            ivlist0(I + 1).TotQtyRecv0 = "0"
        Next
        If Val(IvTopRec0.PageLen0) > 20 And Val(IvTopRec0.Page2recnum0) > 0 Then
            loadone(Prefix & "OrdBot2.iv4", rcnum1, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            For I = 0 To 59
                ivlist0(I + 21) = IvBot20.line0(I)
                ivlist0(I + 21).TotQtyRecv0 = "0"
            Next
        Else
            For I = 0 To 59
                cleanInvline(ivlist0(I + 21))
            Next
        End If

        For I = 1 To 80
            IvListOrig0(I) = ivlist0(I)
        Next

        loadone("SNamedata.bw1", rcnum1, CInt(Val(IvTopRec0.Actnum0)), 10, custln)

    End Sub

    ''' <summary>
    ''' Writes the order in ivlist0 back to book Prefix, and page 1 always goes to OrdBot.iv4 at
    ''' rcnum. Page 2 is written only when PageLen0 is over 20. It overwrites its existing record,
    ''' or, when none exists yet, is appended through saveone typ 23, and the new record number
    ''' comes back in J and is stored in Page2recnum0. The top record is saved last so that it
    ''' carries that page-2 number and the record number and prefix set just before.
    ''' </summary>
    Public Sub saveOrder(ByVal Prefix As String, ByVal rcnum As Integer)

        Dim rcnum1 As Integer
        For I = 0 To 19

            IvBot10.line0(I) = ivlist0(I + 1)
        Next
        saveone(Prefix & "OrdBot.iv4", rcnum1, rcnum, 21, IvbotLn)
        If Val(IvTopRec0.PageLen0) > 20 Then
            For I = 0 To 59
                IvBot20.line0(I) = ivlist0(I + 21)
            Next
            If Val(IvTopRec0.Page2recnum0) > 0 Then
                saveone(Prefix & "OrdBot2.iv4", rcnum1, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                ' J is passed by reference and comes back as the appended record: with 12 records
                ' in OrdBot2.iv4 it becomes 13, and Page2recnum0 becomes "13".
                saveone(Prefix & "OrdBot2.iv4", rcnum1, J, 23, Ivbot2Ln)
                IvTopRec0.Page2recnum0 = J.ToString
            End If
        End If

        IvTopRec0.recordnum0 = rcnum.ToString
        IvTopRec0.IPre0 = Prefix
        saveone(Prefix & "OrdTop.iv4", rcnum1, rcnum, 20, IvTopLn)
    End Sub

    ''' <summary>
    ''' Finds a free record by streaming the file. A record is free when its characters 6 to 8 read
    ''' as zero (blank counts as zero) and characters 9 to 10 equal the number formed by the first
    ''' two characters of openname. For openname starting "07", a record with "   07" at 6 to 10 is
    ''' free. rcnum and endi both return the first free record, or one past the last when none is
    ''' free; a missing file gives 1.
    ''' </summary>
    Public Sub FindEmptyLedRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        endi = 1

        Dim infobasket As New IO.FileInfo(NetPath & openname)

        If Not infobasket.Exists Then
            rcnum = 1
            Exit Sub
        End If

        ' FileShare.ReadWrite lets other users keep the file open while it is read, and this
        ' routine only reads it.
        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String

        endi = Val(IOStream.Length) / ln
        Dim Reader As New IO.StreamReader(IOStream)
        Dim RecLine(ln) As Char
        Dim recordsread As Integer
        ' Records are read back to back, ln characters at a time, so each read starts a record
        ' only while every stored character takes one byte.
        For recordsread = 1 To endi
            Reader.ReadBlock(RecLine, 0, ln)

            fileName = New String(RecLine)

            If Val(Mid(fileName, 6, 3)) = 0 And Val(Mid(fileName, 9, 2)) = Val(Left(openname, 2)) Then
                rcnum = recordsread
                Exit For
            End If
        Next

        ' After Exit For, recordsread is the matching record; when the loop runs out it is endi +
        ' 1, the next record to append.
        rcnum = recordsread
        endi = rcnum

        Reader = Nothing
        IOStream.Close()

        Exit Sub

skiprecord:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' The stream is closed only if it was created before the error.
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If

        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0

    End Sub

    ''' <summary>
    ''' Streams the book's OrdTop.iv4 and adds the money fields of each matching order between
    ''' record numbers Start and Topn into the shared totals listtot, listpaid, listNPaid,
    ''' totlabour, totTax and ProfitXTaxTot. Nothing here resets them, so they keep growing across
    ''' calls. An empty file returns at once.
    ''' </summary>
    Public Sub LOADInvTotals(ByVal prefix As String, ByVal Start As Integer, ByVal Topn As Integer, ByVal findtext As String, ByVal staff As Integer, _
    ByVal RAInc As Integer, ByVal OrdInc As Integer, ByVal typefind As Integer, ByVal monthT As String, ByVal YearT As String)
        Dim lockCnt As Integer = 0
        Dim upname As String
        On Error GoTo skipconvert

        Dim IOStream As New IO.FileStream(NetPath & prefix & "OrdTop.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, IvTopLn)
        Dim endi As Integer = Val(IOStream.Length) / IvTopLn
        If endi = 0 Then
            If IOStream IsNot Nothing Then IOStream.Close()
            Exit Sub
        End If
        Dim Reader As New IO.StreamReader(IOStream)
        Dim RecLine(IvTopLn) As Char
        Dim keytag As String
        CNT = 0
        For I = 1 To endi
            ' Every record is read, even below Start, so the reader stays on record boundaries;
            ' skipping happens only after the read.
            Reader.ReadBlock(RecLine, 0, IvTopLn)
            If I < Start Then Continue For
            If I > Topn Then
                I = endi
                Continue For
            End If
            keytag = New String(RecLine)
            CNT = CNT + 1
            ' The shared CNT, reset before the loop, refreshes the progress label once every 100
            ' records counted from Start.
            If CNT = 100 Then
                ordform.LoadingLabel.Text = "Searching " & Pre & I
                ordform.LoadingLabel.Update()
                CNT = 0
            End If
            ' The date filter applies only for a year after 1900. With month 0, the stored month
            ' (405–406) and year (401–404) go through taxYearF and must give YearT. With a month,
            ' year and month must match the stored text exactly, so monthT has to be two digits:
            ' "03", not "3".
            If Val(YearT) > 1900 Then
                If Val(monthT) = 0 Then
                    If Val(YearT) <> taxYearF(Val(Mid(keytag, 405, 2)), Val(Mid(keytag, 401, 4))) Then Continue For

                Else
                    If YearT <> Mid(keytag, 401, 4) Then Continue For
                    If monthT <> Mid(keytag, 405, 2) Then Continue For

                End If
            End If

            ' Status letter at position 7: C and R orders count only with RAInc set, and P and N
            ' only with OrdInc set; any other letter always passes.
            If Mid(keytag, 7, 1) = "C" And RAInc = 0 Then Continue For
            If Mid(keytag, 7, 1) = "R" And RAInc = 0 Then Continue For
            If Mid(keytag, 7, 1) = "P" And OrdInc = 0 Then Continue For
            If Mid(keytag, 7, 1) = "N" And OrdInc = 0 Then Continue For

            ' staff 0 accepts any staff; otherwise the three-digit staff number at 474 must match.
            If staff > 0 Then
                If staff <> Val(Mid(keytag, 474, 3)) Then Continue For
            End If
            upname = ""
            ' The text search looks in one 16-character field chosen by typefind (1 at 371, 2 at
            ' 355, 3 at 339). The field is upper-cased but findtext is not, so findtext matches
            ' only when passed in upper case.
            If Trim(findtext) <> "" And typefind > 0 Then
                If typefind = 1 Then
                    upname = UCase(Mid(keytag, 371, 16))
                End If
                If typefind = 2 Then
                    upname = UCase(Mid(keytag, 355, 16))
                End If
                If typefind = 3 Then
                    upname = UCase(Mid(keytag, 339, 16))
                End If
                If InStr(upname, findtext) = 0 Then
                    Continue For
                End If
            End If
            ' Fixed positions: total at 409 (11 characters), then part-paid at 420, labour 430,
            ' tax 440 and profit 450 (10 characters each). P and C orders count their full total
            ' as paid; N and R orders count part-paid as paid and the rest as unpaid.
            B = Mid(keytag, 7, 1)
            totsell = Val(Mid(keytag, 409, 11))
            PartPaid = Val(Mid(keytag, 420, 10))

            totlabour = totlabour + Val(Mid(keytag, 430, 10))
            totTax = totTax + Val(Mid(keytag, 440, 10))
            ProfitXTaxTot = ProfitXTaxTot + Val(Mid(keytag, 450, 10))

            listtot = listtot + totsell
            If B = "P" Or B = "C" Then
                listpaid = listpaid + totsell
            End If
            If B = "N" Or B = "R" Then
                listpaid = listpaid + PartPaid
                listNPaid = listNPaid + totsell - PartPaid
            End If

            ''''''''''''''''''''''''''''''''''end total orders
        Next

        Reader = Nothing

        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If

        Exit Sub

skipconvert:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            lockCnt += 1
            If lockCnt = 6 Then
                If MsgBox("Book " & prefix & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing

        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If

        MsgBox("book " & prefix & Str(I) & " Record could not be loaded " & Err.Description & " LOADInvTotals")
        endi = 0
    End Sub

    ''' <summary>
    ''' Builds the order list in IvAray0 from one book by streaming OrdTop.iv4 and, when a search
    ''' needs them, the page-1 and page-2 line files. ivcount is passed by reference and continues
    ''' from its incoming value, so several books can feed one list, which stops growing at 50,000
    ''' entries. Each kept order also adds into listtot, listpaid and listNPaid without resetting
    ''' them.
    ''' </summary>
    Public Sub LOADInvListFile(ByVal prefix As String, ByRef ivcount As Integer, ByVal findtext As String, ByVal staff As Integer, _
    ByVal paytype As Integer, ByVal invType As String, ByVal actnum As Integer, ByVal bot1 As Integer, ByVal bot2 As Integer, ByVal printed As Integer)
        Dim lockCnt As Integer = 0
        Dim findthisnow As String
        Dim upname As String, recordkey As Integer
        Dim LineArayLine As String
        Dim bot1find As String
        On Error GoTo skipconvert

        Dim IOStream As New IO.FileStream(NetPath & prefix & "OrdTop.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, IvTopLn)
        Dim endi As Integer = Val(IOStream.Length) / IvTopLn
        If endi = 0 Then
            If IOStream IsNot Nothing Then IOStream.Close()
            Exit Sub
        End If
        ' saveone with typ 100 writes nothing but creates OrdBot2.iv4 if it is missing, so the
        ' FileMode.Open below does not fail on a book without second pages.
        saveone(prefix & "OrdBot2.iv4", 0, 0, 100, Ivbot2Ln)
        Dim IOStreambot1 As New IO.FileStream(NetPath & prefix & "OrdBot.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, IvbotLn)
        Dim IOStreambot2 As New IO.FileStream(NetPath & prefix & "OrdBot2.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, Ivbot2Ln)
        Dim Reader As New IO.StreamReader(IOStream)
        Dim ReaderBot1 As New IO.StreamReader(IOStreambot1)
        Dim ReaderBot2 As New IO.StreamReader(IOStreambot2)
        Dim RecLinebot2(Ivbot2Ln) As Char
        Dim RecLinebot1(IvbotLn) As Char
        Dim RecLine(IvTopLn) As Char

        bot1find = ""
        CNT = 0
        For I = 1 To endi
            ' The page-1 file is read in step with the top file, one record per top record, so
            ' bot1find holds the lines of the same order number. It is read only when a line
            ' search or account matching needs it; otherwise bot1find stays empty.
            If bot1 = 1 Or actnum > 1 Then
                ReaderBot1.ReadBlock(RecLinebot1, 0, IvbotLn)
                bot1find = New String(RecLinebot1)
            End If
            Reader.ReadBlock(RecLine, 0, IvTopLn)
            LineArayLine = New String(RecLine)
            If ivcount > 49999 Then
                Exit For
            End If

            CNT = CNT + 1
            If CNT = 500 Then
                listForm.LoadingLabel.Text = "Searching " & prefix & I
                listForm.LoadingLabel.Update()
                CNT = 0
            End If
            ' actnum matches either the order's account (16–20) or its linked account (21–25).
            If actnum > 0 Then
                If actnum <> Val(Mid(LineArayLine, 16, 5)) And actnum <> Val(Mid(LineArayLine, 21, 5)) Then Continue For
            End If
            ' paytype 1 drops P and C orders; paytype 2 keeps only them.
            If paytype > 0 Then
                If paytype = 1 And InStr("PC", Mid(LineArayLine, 7, 1)) <> 0 Then Continue For
                If paytype = 2 And InStr("PC", Mid(LineArayLine, 7, 1)) = 0 Then Continue For
            End If
            If staff > 0 Then
                If staff <> Val(Mid(LineArayLine, 474, 3)) Then Continue For
            End If
            ' invType "1" drops C and R orders, "2" drops P and N orders, and "0" keeps all.
            If Trim(invType) <> "0" Then
                If invType = "1" Then
                    If Mid(LineArayLine, 7, 1) = "C" Then Continue For
                    If Mid(LineArayLine, 7, 1) = "R" Then Continue For
                End If
                If invType = "2" Then
                    If Mid(LineArayLine, 7, 1) = "P" Then Continue For
                    If Mid(LineArayLine, 7, 1) = "N" Then Continue For
                End If
            End If
            ' printed 1 keeps only orders whose print flag at 8 or sent-email flag at 268 is
            ' non-zero.
            If printed = 1 Then
                If Val(Mid(LineArayLine, 8, 1)) = 0 And Val(Mid(LineArayLine, 268, 1)) = 0 Then Continue For
            End If

            ' With no search text, every order that passes the filters is added. Otherwise the
            ' header text (26–310 and 323–400) is searched first, then the page-1 lines when bot1
            ' is 1, then the page-2 record when bot2 is 1, and the first hit adds the order.
            ' findtext is compared with upper-cased text, so it must be in upper case.
            If Trim(findtext) <> "" Then
                upname = UCase(Mid(LineArayLine, 26, 285) & " " & Mid(LineArayLine, 323, 78))
                If InStr(upname, findtext) > 0 Then
                    GoTo Addit
                End If
            Else
                GoTo Addit
            End If
            If bot1 = 0 And bot2 = 0 Then
                Continue For
            End If
            If bot1 = 1 Then
                If InStr(UCase(bot1find), findtext) > 0 Then
                    GoTo Addit
                End If
            End If
            recordkey = Val(Mid(LineArayLine, 11, 5))
            ' Page 2 is read by seeking to the record number held at 11–15. DiscardBufferedData is
            ' needed after Seek because the StreamReader may still hold characters buffered from
            ' the old position.
            If bot2 = 1 And recordkey > 0 Then
                IOStreambot2.Seek(Ivbot2Ln * (recordkey - 1), IO.SeekOrigin.Begin)
                ReaderBot2.DiscardBufferedData()
                ReaderBot2.ReadBlock(RecLinebot2, 0, Ivbot2Ln)
                findthisnow = New String(RecLinebot2)
                If InStr(UCase(findthisnow), findtext) > 0 Then
                    GoTo Addit
                End If
            Else
                Continue For
            End If

            Continue For

' Copies the fixed-position fields of the top record into the next IvAray0 slot. recordnum0 is the
' record's position in the file, and ArayRecNum0 is its place in the list.
Addit:
            ivcount = ivcount + 1
            IvAray0(ivcount).recordnum0 = I.ToString
            IvAray0(ivcount).IPre0 = prefix
            IvAray0(ivcount).Stat0 = Mid(LineArayLine, 7, 1)
            IvAray0(ivcount).printStat0 = Mid(LineArayLine, 8, 1)
            IvAray0(ivcount).PageLen0 = Mid(LineArayLine, 9, 2)

            IvAray0(ivcount).Page2recnum0 = Mid(LineArayLine, 11, 5)
            IvAray0(ivcount).Actnum0 = Format(Val(Mid(LineArayLine, 16, 5)), "00000")
            IvAray0(ivcount).LinkedActnum0 = Mid(LineArayLine, 21, 5)
            ' When one account is being listed and the order's name equals that customer's name in
            ' custaray0, the name shown comes from characters 20 to 59 of the page-1 record
            ' instead. In the line layout that LOADinvlines reads, those characters are the first
            ' line's part number and the start of its name.
            If actnum > 1 Then
                If UCase(Trim(custaray0(actnum).name0)) = UCase(Trim(Mid(LineArayLine, 26, 40))) Then
                    IvAray0(ivcount).name0 = Mid(bot1find, 20, 40)
                Else
                    IvAray0(ivcount).name0 = Mid(LineArayLine, 26, 40)
                End If
            Else
                IvAray0(ivcount).name0 = Mid(LineArayLine, 26, 40)
            End If
            IvAray0(ivcount).first0 = Mid(LineArayLine, 66, 15)
            IvAray0(ivcount).contact0 = Mid(LineArayLine, 81, 30)
            IvAray0(ivcount).add0 = Mid(LineArayLine, 111, 40)
            IvAray0(ivcount).city0 = Mid(LineArayLine, 151, 30)
            IvAray0(ivcount).post0 = Mid(LineArayLine, 181, 8)
            IvAray0(ivcount).Dadd0 = Mid(LineArayLine, 189, 40)
            IvAray0(ivcount).Dcity0 = Mid(LineArayLine, 229, 30)
            IvAray0(ivcount).Dpost0 = Mid(LineArayLine, 259, 8)
            IvAray0(ivcount).add2tag0 = Mid(LineArayLine, 267, 1)
            IvAray0(ivcount).sentEmail0 = Mid(LineArayLine, 268, 1)
            IvAray0(ivcount).ph0 = Mid(LineArayLine, 269, 14)
            IvAray0(ivcount).fax0 = Mid(LineArayLine, 283, 14)
            IvAray0(ivcount).MOB0 = Mid(LineArayLine, 297, 14)
            IvAray0(ivcount).term0 = Format(Val(Mid(LineArayLine, 311, 2)), "00")
            IvAray0(ivcount).rate0 = Mid(LineArayLine, 313, 1)
            IvAray0(ivcount).md0 = Mid(LineArayLine, 314, 1)
            IvAray0(ivcount).IDay0 = Mid(LineArayLine, 315, 2)
            IvAray0(ivcount).IMonth0 = Mid(LineArayLine, 317, 2)
            IvAray0(ivcount).IYear0 = Mid(LineArayLine, 319, 4)
            IvAray0(ivcount).order0 = Mid(LineArayLine, 323, 16)
            IvAray0(ivcount).spare10 = Mid(LineArayLine, 339, 16)
            IvAray0(ivcount).code0 = Mid(LineArayLine, 355, 16)
            IvAray0(ivcount).job0 = Mid(LineArayLine, 371, 16)
            IvAray0(ivcount).taxnum0 = Mid(LineArayLine, 387, 14)
            IvAray0(ivcount).crdate0 = Mid(LineArayLine, 401, 8)
            IvAray0(ivcount).invTotal0 = Mid(LineArayLine, 409, 11)
            IvAray0(ivcount).PartPaid0 = Mid(LineArayLine, 420, 10)
            IvAray0(ivcount).LabourTot0 = Mid(LineArayLine, 430, 10)
            IvAray0(ivcount).invtaxtot0 = Mid(LineArayLine, 440, 10)
            IvAray0(ivcount).ProfitXTaxTot0 = Mid(LineArayLine, 450, 10)

            IvAray0(ivcount).pointBAL0 = Mid(LineArayLine, 460, 14)
            IvAray0(ivcount).Staff0 = Mid(LineArayLine, 474, 3)
            IvAray0(ivcount).PaymentType0 = Mid(LineArayLine, 477, 10)

            IvAray0(ivcount).locktag0 = Mid(LineArayLine, 487, 1)
            IvAray0(ivcount).doctag0 = Mid(LineArayLine, 488, 1)
            IvAray0(ivcount).hiretag0 = Mid(LineArayLine, 489, 1)

            IvAray0(ivcount).ArayRecNum0 = Format(ivcount, "00000")
            IvAray0(ivcount).time0 = Mid(LineArayLine, 495, 5)
            IvAray0(ivcount).pda0 = Mid(LineArayLine, 500, 5)
            IvAray0(ivcount).notUsed0 = Mid(LineArayLine, 505, 8)
            ' P orders count their total as paid; any other status counts part-paid as paid and
            ' the rest as unpaid.
            listtot = listtot + Val(IvAray0(ivcount).invTotal0)
            If IvAray0(ivcount).Stat0 = "P" Then
                listpaid = listpaid + Val(IvAray0(ivcount).invTotal0)
            Else
                listpaid = listpaid + Val(IvAray0(ivcount).PartPaid0)
                listNPaid = listNPaid + (Val(IvAray0(ivcount).invTotal0) - Val(IvAray0(ivcount).PartPaid0))
            End If
            Dim invdate As Double
            ' Overdue test for N and R orders, on a 360-day year of 30-day months: year*360 +
            ' month*30 + term, plus 30 when md is "M" (the day is then ignored), or plus the day
            ' otherwise. With md "M" and term 14, the order falls due 14 units into the month
            ' after the invoice month. hiretag0 becomes "O" when todaynumber is past that point,
            ' and blank otherwise.
            If IvAray0(ivcount).Stat0 = "N" Or IvAray0(ivcount).Stat0 = "R" Then
                invdate = (Val(IvAray0(ivcount).IYear0) * 360) + (Val(IvAray0(ivcount).IMonth0) * 30) + Val(IvAray0(ivcount).term0)
                If IvAray0(ivcount).md0 = "M" Then
                    invdate = invdate + 30
                Else
                    invdate = invdate + Val(IvAray0(ivcount).IDay0)
                End If
                If todaynumber > invdate Then
                    IvAray0(ivcount).hiretag0 = "O"
                Else
                    IvAray0(ivcount).hiretag0 = " "
                End If
            End If
        Next
        Reader = Nothing
        ReaderBot1 = Nothing
        ReaderBot2 = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        If IOStreambot1 IsNot Nothing Then
            IOStreambot1.Close()
        End If
        If IOStreambot2 IsNot Nothing Then
            IOStreambot2.Close()
        End If
        Exit Sub

skipconvert:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            lockCnt += 1
            If lockCnt = 6 Then
                If MsgBox("Book " & prefix & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        ReaderBot1 = Nothing
        ReaderBot2 = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        If IOStreambot1 IsNot Nothing Then
            IOStreambot1.Close()
        End If
        If IOStreambot2 IsNot Nothing Then
            IOStreambot2.Close()
        End If
        MsgBox("Book " & prefix & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Appends the real item lines of one order to plist0, with lineAraycount continuing from its
    ''' incoming value. Page 1 is record ivrecnum of OrdBot.iv4; page 2, read only for orders over
    ''' 20 lines, is record ivpage2recnum of OrdBot2.iv4. Both files must exist, since they are
    ''' opened with FileMode.Open.
    ''' </summary>
    Public Sub LOADinvlines(ByVal prefix As String, ByRef lineAraycount As Integer, ByVal ivpagelen As Integer, _
    ByVal ivpage2recnum As Integer, ByVal ivrecnum As Integer, ByVal iDate As String)
        Dim LineArayLine As String, LineArayLine2 As String
        Dim cnt As Integer = 0
        On Error GoTo skipconvert

        Dim IOStreambot1 As New IO.FileStream(NetPath & prefix & "OrdBot.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, IvbotLn)
        Dim IOStreambot2 As New IO.FileStream(NetPath & prefix & "OrdBot2.iv4", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, Ivbot2Ln)
        Dim ReaderBot1 As New IO.StreamReader(IOStreambot1)
        Dim ReaderBot2 As New IO.StreamReader(IOStreambot2)
        Dim RecLinebot2(Ivbot2Ln) As Char
        Dim RecLinebot1(IvbotLn) As Char
        ' Records are IvbotLn characters wide, so record n starts at byte (n - 1) * IvbotLn.
        IOStreambot1.Seek(IvbotLn * (ivrecnum - 1), IO.SeekOrigin.Begin)
        ReaderBot1.ReadBlock(RecLinebot1, 0, IvbotLn)
        LineArayLine = New String(RecLinebot1)
        For K = 0 To 19
            If Trim(Mid(LineArayLine, (K * 128) + 20, 60)) <> "" Or Val(Mid(LineArayLine, (K * 128) + 66, 10)) <> 0 Then
                If Mid(LineArayLine, (K * 128) + 20, 9) <> "- TOTAL -" And Mid(LineArayLine, (K * 128) + 20, 13) <> "- SUB-TOTAL -" Then

                    lineAraycount = lineAraycount + 1
                    plist0(lineAraycount).recordNum0 = Mid(LineArayLine, (K * 128) + 1, 5)
                    plist0(lineAraycount).FileName0 = Mid(LineArayLine, (K * 128) + 6, 8)
                    plist0(lineAraycount).Qty0 = Mid(LineArayLine, (K * 128) + 14, 6)
                    plist0(lineAraycount).partnum0 = Mid(LineArayLine, (K * 128) + 20, 15)
                    plist0(lineAraycount).partname0 = Mid(LineArayLine, (K * 128) + 35, 45)
                    plist0(lineAraycount).Points0 = Mid(LineArayLine, (K * 128) + 80, 1)
                    plist0(lineAraycount).cost0 = Mid(LineArayLine, (K * 128) + 81, 10)
                    plist0(lineAraycount).tax0 = Mid(LineArayLine, (K * 128) + 91, 4)
                    plist0(lineAraycount).CurrQtyRecv0 = Mid(LineArayLine, (K * 128) + 95, 10)
                    ' TotQtyRecv0 receives iDate rather than a value from the file. bin0 receives
                    ' the running count, linkQty0 the order record number and spare0 the book
                    ' prefix, which tie each listed line back to its order.
                    plist0(lineAraycount).TotQtyRecv0 = iDate
                    plist0(lineAraycount).TaxBeforMarkup0 = Mid(LineArayLine, (K * 128) + 115, 1)

                    plist0(lineAraycount).bin0 = Format(lineAraycount, "000000")
                    plist0(lineAraycount).linkQty0 = Format(ivrecnum, "00000")
                    plist0(lineAraycount).spare0 = prefix
                End If
            End If
        Next K
        ' The second page is read only when the order runs past 20 lines and has a page-2 record;
        ' its 60 lines follow the same layout and rules.
        If ivpagelen > 20 And ivpage2recnum > 0 Then
            IOStreambot2.Seek(Ivbot2Ln * (ivpage2recnum - 1), IO.SeekOrigin.Begin)
            ReaderBot2.ReadBlock(RecLinebot2, 0, Ivbot2Ln)
            LineArayLine2 = New String(RecLinebot2)

            For K = 0 To 59
                If Trim(Mid(LineArayLine2, (K * 128) + 20, 60)) <> "" Or Val(Mid(LineArayLine2, (K * 128) + 66, 10)) <> 0 Then
                    If Mid(LineArayLine2, (K * 128) + 20, 9) <> "- TOTAL -" And Mid(LineArayLine2, (K * 128) + 20, 13) <> "- SUB-TOTAL -" Then

                        lineAraycount = lineAraycount + 1
                        plist0(lineAraycount).recordNum0 = Mid(LineArayLine2, (K * 128) + 1, 5)
                        plist0(lineAraycount).FileName0 = Mid(LineArayLine2, (K * 128) + 6, 8)
                        plist0(lineAraycount).Qty0 = Mid(LineArayLine2, (K * 128) + 14, 6)
                        plist0(lineAraycount).partnum0 = Mid(LineArayLine2, (K * 128) + 20, 15)
                        plist0(lineAraycount).partname0 = Mid(LineArayLine2, (K * 128) + 35, 45)
                        plist0(lineAraycount).Points0 = Mid(LineArayLine2, (K * 128) + 80, 1)
                        plist0(lineAraycount).cost0 = Mid(LineArayLine2, (K * 128) + 81, 10)
                        plist0(lineAraycount).tax0 = Mid(LineArayLine2, (K * 128) + 91, 4)
                        plist0(lineAraycount).CurrQtyRecv0 = Mid(LineArayLine2, (K * 128) + 95, 10)
                        plist0(lineAraycount).TotQtyRecv0 = iDate
                        plist0(lineAraycount).TaxBeforMarkup0 = Mid(LineArayLine2, (K * 128) + 115, 1)
                        plist0(lineAraycount).bin0 = Format(lineAraycount, "000000")
                        plist0(lineAraycount).linkQty0 = Format(ivrecnum, "00000")
                        plist0(lineAraycount).spare0 = prefix

                    End If
                End If
            Next K
        End If


        ReaderBot1 = Nothing
        ReaderBot2 = Nothing
        If IOStreambot1 IsNot Nothing Then
            IOStreambot1.Close()
        End If
        If IOStreambot2 IsNot Nothing Then
            IOStreambot2.Close()
        End If
        Exit Sub

skipconvert:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox("Book " & prefix & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ReaderBot1 = Nothing
        ReaderBot2 = Nothing
        If IOStreambot1 IsNot Nothing Then
            IOStreambot1.Close()
        End If
        If IOStreambot2 IsNot Nothing Then
            IOStreambot2.Close()
        End If
        MsgBox("Book " & prefix & Str(ivrecnum) & " Record could not be loaded " & Err.Description)
    End Sub
    ''' <summary>
    ''' Sums what is still owed on N, L and H orders for the account in custrecnum, which may match
    ''' either position 16–20 or 21–25. The amount owed is the total (409) minus part-paid (420). It
    ''' goes into overDue(0) when todaynumber is past the due number from the same 360/30 formula as
    ''' LOADInvListFile, and into Due(0) otherwise. Both totals are added to, never reset.
    ''' </summary>
    Public Sub LOADInvDueTotals(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        Dim customernum, invnum As Integer
        On Error GoTo skipload
        ' The Random-mode open only measures the record count and removes a zero-length file,
        ' which the open itself creates when the file is missing; the records are then streamed.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String
        endi = Val(IOStream.Length) / ln
        Dim Reader As New IO.StreamReader(IOStream)
        Dim RecLine(ln) As Char
        Dim pos As String
        Dim recordsread As Integer
        For recordsread = 1 To endi
            Reader.ReadBlock(RecLine, 0, ln)
            fileName = New String(RecLine)
            pos = Mid(fileName, 7, 1)
            If pos = "N" Or pos = "L" Or pos = "H" Then
                invnum = Val(Mid(fileName, 16, 5))
                customernum = Val(Mid(fileName, 21, 5))
                If invnum = custrecnum Or customernum = custrecnum Then
                    Dim invdate As Double = (Val(Mid(fileName, 319, 4)) * 360) + (Val(Mid(fileName, 317, 2)) * 30) + Val(Mid(fileName, 311, 2))
                    If Mid(fileName, 314, 1) = "M" Then
                        invdate = invdate + 30
                    Else
                        invdate = invdate + Val(Mid(fileName, 315, 2))
                    End If
                    If todaynumber > invdate Then
                        overDue(0) = overDue(0) + (Val(Mid(fileName, 409, 11)) - Val(Mid(fileName, 420, 10)))
                    Else
                        Due(0) = Due(0) + (Val(Mid(fileName, 409, 11)) - Val(Mid(fileName, 420, 10)))
                    End If
                End If
            End If
        Next

        Reader = Nothing
        IOStream.Close()
        Exit Sub

skipload:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description & " LOADInvDueTotals")
        endi = 0
    End Sub
    ''' <summary>
    ''' Reserves a record in the order top file, returns it in rcnum, and writes IvTopRec0 there
    ''' with locktag0 "1". An empty file gets record 1. Otherwise the first record marked "* DELETED
    ''' *" with locktag0 "0" among the last 21 is reused, for example records 30 to 50 of a
    ''' 50-record file. Failing that, the order is appended at endi + 1, unless the book already
    ''' holds OrdPerBook0 orders, in which case rcnum is 0 and nothing is written. endi is passed by
    ''' value, so the caller's count is unchanged.
    ''' </summary>
    Public Sub FindEmptyOrder(ByVal openname As String, ByVal endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(1) / ln, "0")
        Dim invt As InvTop
        If endi = 0 Then
            rcnum = 1
            IvTopRec0.recordnum0 = "00001"
            IvTopRec0.locktag0 = "1"
            FilePut(1, IvTopRec0, rcnum)
            FileClose(1)
            Exit Sub
        End If
        ' The scan never starts below record 1.
        If endi - 20 < 1 Then
            J = 1
        Else
            J = endi - 20
        End If

        For I = J To endi
            FileGet(1, invt, I)
            If UCase(Trim(invt.name0)) = "* DELETED *" And invt.locktag0 = "0" Then
                rcnum = I
                MsgBox("A Deleted Order was found in the last 20 Orders!" & ControlChars.CrLf & "The new Order will be saved to " & Mid(openname, 1, 1) & rcnum.ToString, MsgBoxStyle.Information, "Save New Order")
                IvTopRec0.recordnum0 = Format(rcnum, "00000")
                IvTopRec0.locktag0 = "1"
                FilePut(1, IvTopRec0, rcnum)
                FileClose(1)
                Exit Sub
            End If

        Next
        If endi >= Val(AllSetup0.OrdPerBook0) Then
            rcnum = 0
            FileClose(1)
            Exit Sub
        Else
            rcnum = endi + 1
        End If
        IvTopRec0.recordnum0 = Format(rcnum, "00000")
        IvTopRec0.locktag0 = "1"
        FilePut(1, IvTopRec0, rcnum)
        FileClose(1)


        Exit Sub

skiprecord:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub
    ''' <summary>
    ''' Loads every part record into part0 by character position, using the record number as the
    ''' index. part0 and parttemp0 are sized to the record count plus 500 spare entries, or 500 when
    ''' the file is empty. endi returns the number of parts read.
    ''' </summary>
    Public Sub LOADpartFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ' A zero-length file, including one the open just created, is removed.
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            ReDim part0(500)
            ReDim parttemp0(500)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String
        endi = Val(IOStream.Length) / ln
        ReDim part0(endi + 500)
        ReDim parttemp0(endi + 500)
        Dim Reader As New IO.StreamReader(IOStream)
        Dim RecLine(ln) As Char
        Dim recordsread As Integer
        For recordsread = 1 To endi
            Reader.ReadBlock(RecLine, 0, ln)
            fileName = New String(RecLine)
            part0(recordsread).recordNum0 = Trim(Format(recordsread, "####0"))

            part0(recordsread).groupNam0 = Mid(fileName, 6, 15)
            part0(recordsread).partnum0 = Mid(fileName, 21, 15)
            part0(recordsread).partname0 = Mid(fileName, 36, 45)
            part0(recordsread).catalogNum0 = Mid(fileName, 81, 20)
            part0(recordsread).LinkPartNum0 = Mid(fileName, 101, 15)
            part0(recordsread).LinkPartQut0 = Mid(fileName, 116, 6)
            part0(recordsread).LinkPartrecnum0 = Mid(fileName, 122, 5)
            part0(recordsread).minstk0 = Mid(fileName, 127, 1)
            part0(recordsread).Points0 = Mid(fileName, 128, 1)
            part0(recordsread).Musthave0 = Mid(fileName, 129, 1)
            part0(recordsread).Build0 = Mid(fileName, 130, 1)
            part0(recordsread).AskQut0 = Mid(fileName, 131, 1)
            part0(recordsread).AskPrice0 = Mid(fileName, 132, 1)
            part0(recordsread).AskDiscount0 = Mid(fileName, 133, 1)
            part0(recordsread).AskCostAt0 = Mid(fileName, 134, 1)
            part0(recordsread).buy0 = Mid(fileName, 135, 10)
            part0(recordsread).cost0 = Mid(fileName, 145, 10)
            part0(recordsread).tax0 = Mid(fileName, 155, 4)
            part0(recordsread).wholeSale0 = Mid(fileName, 159, 10)
            part0(recordsread).Bulk0 = Mid(fileName, 169, 10)
            part0(recordsread).Trade0 = Mid(fileName, 179, 10)
            ' Retail is reformatted to five integer digits and two to four decimals, so 12.5
            ' becomes 00012.50 and retail strings share a fixed width.
            part0(recordsread).Retail0 = Format(Val(Mid(fileName, 189, 10)), "00000.00##")


            part0(recordsread).RollBackCode0 = Mid(fileName, 199, 3)

            part0(recordsread).RBPoints0 = Mid(fileName, 202, 1)
            part0(recordsread).buy20 = Mid(fileName, 203, 10)
            part0(recordsread).cost20 = Mid(fileName, 213, 10)
            part0(recordsread).wholeSale20 = Mid(fileName, 223, 10)
            part0(recordsread).bulk20 = Mid(fileName, 233, 10)
            part0(recordsread).Trade20 = Mid(fileName, 243, 10)
            part0(recordsread).Retail20 = Mid(fileName, 253, 10)

            part0(recordsread).PerPack0 = Mid(fileName, 263, 6)
            part0(recordsread).NormHeld0 = Mid(fileName, 269, 6)
            part0(recordsread).ReOrderAt0 = Mid(fileName, 275, 6)
            part0(recordsread).Stock0 = Mid(fileName, 281, 8)
            part0(recordsread).OnOrder0 = Mid(fileName, 289, 6)
            part0(recordsread).PartDate0 = Mid(fileName, 295, 5)
            part0(recordsread).SuppAct0 = Mid(fileName, 300, 5)
            part0(recordsread).AddValInStock0 = Mid(fileName, 305, 1)
            part0(recordsread).TaxBeforMarkup0 = Mid(fileName, 306, 1)
            part0(recordsread).categoryNum0 = Mid(fileName, 307, 3)
            part0(recordsread).TempTag0 = Mid(fileName, 310, 1)
            part0(recordsread).NoPrint0 = Mid(fileName, 311, 1)
            part0(recordsread).Documents0 = Mid(fileName, 312, 1)
            part0(recordsread).partpict0 = Mid(fileName, 313, 35)

            part0(recordsread).bin0 = Mid(fileName, 348, 6)
            part0(recordsread).Hire0 = Mid(fileName, 354, 1)
            part0(recordsread).backord0 = Mid(fileName, 355, 6)
            part0(recordsread).oldStock0 = Mid(fileName, 361, 6)
            ' 367, 50 just a note
            part0(recordsread).partnote0 = Mid(fileName, 367, 50)


        Next

        Reader = Nothing
        IOStream.Close()
        ' The For loop leaves recordsread one past endi, so this gives the count read.
        endi = recordsread - 1
        Exit Sub

skiprecord:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        FileClose(2)
        MsgBox("A Stock book has not been Selected " & openname & Str(recordsread) & "OR a Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Loads a whole small table into its array by typ: 2 reads categories into cat0, 4 users into
    ''' User0, 7 deposit0 and 8 bank0, with each record number as the array index. Short category
    ''' and bank files are instead filled with default records, and the routine returns with those
    ''' defaults in memory.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord

        endi = 1
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)

        endi = Format(LOF(1) / ln, "0")
        ' Fewer than 150 categories: records 1 to 150 are all overwritten with defaults numbered
        ' "001" to "150" (Right("000" & 7, 3) gives "007") and written to the file.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                cat0(I).catrec0 = Right("000" & Trim(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"

                cat0(I).catper0 = "  0"

                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                FilePut(1, cat0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If

        ' Fewer than 20 bank records: all 20 are rewritten with defaults.
        If typ = 8 And endi < 20 Then
            For I = 1 To 20
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankspare0 = " "
                bank0(I).Expiry0 = " "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If
        ' Users: an empty file gets 50 blank users written, and endi stays 0, so nothing is read
        ' back. A non-empty file is always read as exactly 50 records.
        If typ = 4 Then
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format(I, "00")
                    User0(I).username0 = Space(14)
                    FilePut(1, User0(I), I)
                Next
            Else
                endi = 50
            End If
        End If
        For I = 1 To endi
            If typ = 2 Then
                FileGet(1, cat0(I), I)
            End If
            If typ = 4 Then
                FileGet(1, User0(I), I)
            End If
            If typ = 7 Then
                FileGet(1, deposit0(I), I)
            End If
            If typ = 8 Then
                FileGet(1, bank0(I), I)
            End If

        Next
        FileClose(1)
        Exit Sub

skiprecord:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Same scan as FindEmptyLedRec, except that a record is free as soon as characters 6 to 8 read
    ''' as zero or blank. rcnum and endi get the first free record, or one past the last when none
    ''' is free, and 1 when the file does not exist.
    ''' </summary>
    Public Sub FindEmptycredRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiprecord
        endi = 1

        Dim infobasket As New IO.FileInfo(NetPath & openname)

        If Not infobasket.Exists Then
            rcnum = 1
            Exit Sub
        End If

        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String

        endi = Val(IOStream.Length) / ln
        Dim Reader As New IO.StreamReader(IOStream)
        Dim RecLine(ln) As Char
        Dim recordsread As Integer
        For recordsread = 1 To endi
            Reader.ReadBlock(RecLine, 0, ln)

            fileName = New String(RecLine)

            If Val(Mid(fileName, 6, 3)) = 0 Then
                rcnum = recordsread
                Exit For
            End If
        Next

        rcnum = recordsread

        endi = rcnum

        Reader = Nothing
        IOStream.Close()

        Exit Sub

skiprecord:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If

        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0

    End Sub
    ''' <summary>
    ''' Creates a new supplier record and returns its number in rcnum. Record 1 is never reused,
    ''' since the scan starts at 2. A record is reused only when both the in-memory custaray0 entry
    ''' and the record read from the file have blank names, so a record filled on disk since loading
    ''' is left alone. With no free record, the new one goes after the last, and an empty file gives
    ''' record 2. Beyond 20000 records nothing is written and endi is 0.
    ''' </summary>
    Public Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skipsave

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(1) / ln, "0")
        rcnum = 0
        For I = 2 To endi
            If Trim(custaray0(I).name0) = "" Then
                FileGet(1, CHECKcust0, I)
                If Trim(CHECKcust0.name0) = "" Then
                    rcnum = I
                    Exit For
                End If
            End If

        Next

        If rcnum = 0 Then
            If endi = 0 Then
                endi = 1
            End If
            rcnum = endi + 1
            endi = endi + 1

            If endi > 20000 Then
                MsgBox("Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ' The new record starts from ClearcustRecord's blank custrec0, then gets its number and
        ' the placeholder name. custaray0 must already reach rcnum, which Loadcust's 500 spare
        ' entries provide for.
        ClearcustRecord()
        custrec0.custnum0 = Trim(Format(rcnum, "00000"))
        custrec0.name0 = "NEW NAME"
        custaray0(rcnum) = custrec0
        FilePut(1, custrec0, rcnum)
        FileClose(1)
        Exit Sub

skipsave:

        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)

        endi = 0
        MsgBox(openname & " Save New supplier Record could not be saved " & Str(Err.Number) & " - " & Err.Description)

    End Sub

    ''' <summary>
    ''' Loads all supplier records into custaray0 by character position and sizes custaray0 and
    ''' custtemparay0 to the count plus 500. After loading, entry 1 is always replaced in memory by
    ''' a cash-supplier record. A file with fewer than two records is not read: entry 1 is set up, a
    ''' message is shown, and endi is 1.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim cnt As Integer = 0
        On Error GoTo skiptoload
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(2) / ln, "0")
        If endi < 2 Then
            FileClose(2)
            ReDim custaray0(endi + 500)
            ReDim custtemparay0(endi + 500)
            ClearcustRecord()
            custrec0.custnum0 = "1"
            custrec0.name0 = "Cash Supplier"
            custrec0.rate0 = "R"
            custaray0(1) = custrec0
            MsgBox("Starting a new Supplier file", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
            endi = 1
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String

        endi = Val(IOStream.Length) / ln
        Dim Reader As New IO.StreamReader(IOStream)
        ReDim custaray0(endi + 500)
        ReDim custtemparay0(endi + 500)
        Dim RecLine(ln) As Char

        For I = 1 To endi

            Reader.ReadBlock(RecLine, 0, ln)
            fileName = New String(RecLine)
            custaray0(I).custnum0 = Trim(Format(I, "00000"))
            custaray0(I).name0 = Mid(fileName, 6, 40)
            custaray0(I).first0 = Mid(fileName, 46, 15)
            custaray0(I).contact0 = Mid(fileName, 61, 30)
            custaray0(I).add0 = Mid(fileName, 91, 40)

            custaray0(I).city0 = Mid(fileName, 131, 30)
            custaray0(I).post0 = Mid(fileName, 161, 8)
            custaray0(I).ph0 = Mid(fileName, 169, 14)
            custaray0(I).fax0 = Mid(fileName, 183, 14)
            custaray0(I).MOB0 = Mid(fileName, 197, 14)

            custaray0(I).term0 = Mid(fileName, 211, 2)
            custaray0(I).spare10 = Mid(fileName, 213, 16)
            custaray0(I).code0 = Mid(fileName, 229, 16)
            ' pointYN0 is not read from the file, so position 245 is skipped, and it is always
            ' "0".
            custaray0(I).pointYN0 = "0"
            custaray0(I).pointBAL0 = Mid(fileName, 246, 14)

            custaray0(I).lastinv0 = Mid(fileName, 260, 6)
            custaray0(I).lastdate0 = Mid(fileName, 266, 10)

            custaray0(I).rate0 = Mid(fileName, 276, 1)
            custaray0(I).md0 = Mid(fileName, 277, 1)
            custaray0(I).credact0 = Mid(fileName, 278, 15)
            custaray0(I).taxnum0 = Mid(fileName, 293, 14)

            custaray0(I).serday0 = Mid(fileName, 307, 3)
            custaray0(I).email0 = Mid(fileName, 310, 48)
            custaray0(I).LINK0 = Mid(fileName, 358, 5)
            custaray0(I).add2Tag0 = Mid(fileName, 363, 1)
            custaray0(I).Dadd0 = Mid(fileName, 364, 40)
            custaray0(I).Dcity0 = Mid(fileName, 404, 30)
            custaray0(I).Dpost0 = Mid(fileName, 434, 8)
            custaray0(I).locktag0 = Mid(fileName, 442, 1)
            custaray0(I).doc0 = Mid(fileName, 443, 1)
            custaray0(I).ccat0 = Mid(fileName, 444, 3)
            custaray0(I).ActToPay0 = Mid(fileName, 447, 1)
            custaray0(I).ActType0 = Mid(fileName, 448, 1)
            custaray0(I).spare0 = Mid(fileName, 449, 15)

        Next
        ClearcustRecord()
        custrec0.name0 = "*** Cash Supplier ***"
        custrec0.rate0 = "R"
        custrec0.custnum0 = Trim(Format(1, "00000"))
        custaray0(1) = custrec0
        Reader = Nothing
        IOStream.Close()
        Exit Sub

skiptoload:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Loads the non-blank records of a build file into PartBuild0, packed from index 1, and
    ''' returns their count in endi: 5 records with 2 blank give 3. Partfilenum0 is each item's
    ''' index into part0, so LOADpartFile must have run first. An item whose part number no longer
    ''' matches is flagged with a message and a "*" before its name. Every other item takes its part
    ''' number, catalog number and name from part0.
    ''' </summary>
    Public Sub Loadbuild(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim bcnt As Integer
        Dim cnt As Integer = 0
        On Error GoTo skiptoload
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If

            ' Empty file: PartBuild0 gets 100 entries and endi stays 0.
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim IOStream As New IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        Dim fileName As String

        endi = Val(IOStream.Length) / ln
        Dim Reader As New IO.StreamReader(IOStream)
        ReDim PartBuild0(endi + 100)
        bcnt = 0
        Dim RecLine(ln) As Char

        For I = 1 To endi

            Reader.ReadBlock(RecLine, 0, ln)
            If Trim(Mid(New String(RecLine), 6, 15)) <> "" Then
                bcnt = bcnt + 1
                fileName = New String(RecLine)
                PartBuild0(bcnt).Partfilenum0 = Mid(fileName, 92, 5)
                J = Val(PartBuild0(bcnt).Partfilenum0)
                PartBuild0(bcnt).recBnum0 = Trim(Format(I, "00000"))
                PartBuild0(bcnt).partnum0 = Mid(fileName, 6, 15)
                PartBuild0(bcnt).catalogNum0 = Mid(fileName, 21, 20)
                PartBuild0(bcnt).partname0 = Mid(fileName, 41, 45)
                PartBuild0(bcnt).PartQty0 = Mid(fileName, 86, 6)

                If UCase(Trim(PartBuild0(bcnt).partnum0)) <> UCase(Trim(part0(J).partnum0)) Then
                    MsgBox(Trim(PartBuild0(bcnt).partnum0) & " has been changed or deleled in the main file" & ControlChars.CrLf & "See Build items shown in red.", MsgBoxStyle.Exclamation, " BUILD ITEM MISSING ")
                    PartBuild0(bcnt).partname0 = "*" & PartBuild0(bcnt).partname0
                Else
                    PartBuild0(bcnt).partnum0 = part0(J).partnum0
                    PartBuild0(bcnt).catalogNum0 = part0(J).catalogNum0
                    PartBuild0(bcnt).partname0 = part0(J).partname0

                End If
            End If


        Next
        Reader = Nothing
        endi = bcnt
        IOStream.Close()
        Exit Sub

skiptoload:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        Reader = Nothing
        If IOStream IsNot Nothing Then
            IOStream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' Sets NetPath to the given folder, with a trailing backslash added, only when catnames.fil
    ''' exists there; otherwise NetPath becomes empty. A path ending in Data becomes Data\ and is
    ''' accepted if Data\catnames.fil exists.
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)
        On Error GoTo checknetfail
        pathnew = Trim(pathnew)
        If Right(pathnew, 1) <> "\" Then
            pathnew = pathnew & "\"
        End If

        Dim infobasket As New IO.FileInfo(pathnew & "catnames.fil")


        If Not infobasket.Exists Then
            NetPath = ""
            Exit Sub
        End If
        NetPath = pathnew
        If Trim(NetPath) = "" Then
            NetPath = CurDir() & "\"
        End If
        Exit Sub
' On an error, Reset closes every open file. No ends the program; Yes falls through, shows a
' warning and uses the current directory as NetPath.
checknetfail:
        Reset()

        If MsgBox(NetPath & vbCrLf & "Files were not found or Network not found. " & vbCrLf & "Press YES to fix or change" & vbCrLf & "Press NO to exit", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, MsgBoxStyle), "Invalid Path or Network Path") = MsgBoxResult.Yes Then
        Else
            End
        End If

        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " & vbCrLf & CurDir() & vbCrLf & "PLEASE Check Company Setups.", CType(MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, MsgBoxStyle))
        NetPath = CurDir() & "\"

    End Sub

End Module
