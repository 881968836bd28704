' Builds an HTML rendering of one order document from shared records already loaded elsewhere
' (IvTopRec0 for the header and totals, ivlist0 for the lines, custrec0, CompSetup0, AllSetup0 and
' User0), so these must be filled before GetHTMLMessage is called. A single HTMLMake builder
' accumulates five tables in sequence: a header picture, a centred title, the addressee and
' reference details, the item lines, and a notes and totals block, followed by a grey footer line.
' The shared variable Rub is reused as scratch text between steps, so each assignment to it only
' matters until the next table row consumes it. Money columns appear only when printToT is 6.
Imports System.IO

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Function GetHTMLMessage() As String

        Dim LastDay As Double
        Dim hTmlString As New HTMLProducer.HTMLMake

        ' Any failing statement, such as a bad User0 index or a missing record field, is skipped
        ' and the function still returns whatever HTML was built up to that point.
        On Error Resume Next

        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.None)

        hTmlString.ColumnHeaderWidths(New Integer() {100, 0})

        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})


        HEAD0(0).textdata0 = "lheadpic.jpg"

        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"

        ' When the header picture is not found under NetPath, a small "white.jpg" spacer is used
        ' instead. An empty NetPath makes this check resolve relative to the current directory.
        If File.Exists(NetPath & Trim(HEAD0(0).textdata0)) = True Then
        Else : HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360" : HEAD0(0).height0 = "10"
        End If

        If NetPath = "" Then
            ' With no NetPath, the image link is built from the current directory plus a
            ' backslash, so it matches the relative lookup done just above.
            hTmlString.TableHeaderCaptions(New String() {hTmlString.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            hTmlString.TableHeaderCaptions(New String() {hTmlString.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If

        hTmlString.EndTable()

        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)

        hTmlString.ColumnHeaderWidths(New Integer() {25, 50, 25})

        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})

        Dim TITLE As String
        TITLE = " "
        ' The centred caption on the next line is read from Rub after this call, so the call must
        ' stay before it. TITLE is also reused later as a prefix for the number, date and total
        ' labels.
        OrderStatus(TITLE)
        hTmlString.TableHeaderCaptions(New String() {" ", hTmlString.HTMLSpecialFontString(Rub, "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), " "})
        hTmlString.EndTable()


        hTmlString.FontSize = 1
        hTmlString.WriteSpace()
        Rub = hTmlString.HTML

        hTmlString.FontSize = 2 : hTmlString.FontName = "Arial"

        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.None)

        hTmlString.ColumnHeaderWidths(New Integer() {5, 50, 25, 20})

        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Left})
        ' The order number shown is the prefix IPre0 joined to the trimmed recordnum0 with no
        ' separator.
        hTmlString.TableAddInlineRow(New String() {"To:", "  ", TITLE & " No.= ", IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)})

        ' The first name is prepended only when present, giving "First  Name" or just "Name".
        If Trim(IvTopRec0.first0) = "" Then
            Rub = Trim(IvTopRec0.name0)
        Else
            Rub = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
        End If
        ' The date is printed day, month, year, joined by the datedash0 separator.
        hTmlString.TableAddInlineRow(New String() {" ", Rub, TITLE & " Date = ", IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0})

        ' A customer account number from custrec0 takes priority. Otherwise the supplier number
        ' from the order header is shown.
        If Trim(custrec0.credact0) <> "" Then
            hTmlString.TableAddInlineRow(New String() {" ", Trim(IvTopRec0.contact0), "Account No. = ", Trim(custrec0.credact0)})
        Else
            hTmlString.TableAddInlineRow(New String() {" ", Trim(IvTopRec0.contact0), "Supplier No. = ", Trim(IvTopRec0.Actnum0)})
        End If


        ' An add2tag0 of zero selects the main address fields and anything else selects the
        ' D-prefixed ones. Val of a blank tag is 0, so a blank tag picks the main address.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.add0)
        Else
            Rub = Trim(IvTopRec0.Dadd0)
        End If

        If Trim(IvTopRec0.order0) <> "" Then
            hTmlString.TableAddInlineRow(New String() {" ", Rub, "Reference Number = ", IvTopRec0.order0})
        Else
            hTmlString.TableAddInlineRow(New String() {" ", Rub, "  ", " "})
        End If


        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
        Else
            Rub = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
        End If

        ' The spare field row needs both the company flag "1" and a non-blank value. Only in this
        ' branch is MOB0 appended directly after the city and postcode.
        If CompSetup0.OPrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            hTmlString.TableAddInlineRow(New String() {" ", Rub & IvTopRec0.MOB0, AllSetup0.OrdSpareName0 & " = ", IvTopRec0.spare10})
        Else
            hTmlString.TableAddInlineRow(New String() {" ", Rub, "  ", " "})
        End If


        ' The phone number appears only inside this optional code row, so it is omitted whenever
        ' the code flag is off or code0 is blank.
        If CompSetup0.OPrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then hTmlString.TableAddInlineRow(New String() {" ", "Ph." & IvTopRec0.ph0, AllSetup0.OrdCodeName0 & " = ", IvTopRec0.code0})


        If Trim(IvTopRec0.taxnum0) <> "" Then
            hTmlString.TableAddInlineRow(New String() {" ", Trim(custrec0.email0), "Sales Tax No. = ", IvTopRec0.taxnum0})
        Else
            hTmlString.TableAddInlineRow(New String() {" ", Trim(custrec0.email0), " ", " "})
        End If


        hTmlString.EndTable()

        hTmlString.FontSize = 1
        hTmlString.WriteSpace()


        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        hTmlString.FontSize = 2 : hTmlString.FontName = "Times New Roman"

        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)

        ' The five item column widths add up to 100.
        hTmlString.ColumnHeaderWidths(New Integer() {10, 56, 14, 6, 14})

        hTmlString.TableHeaderCaptions(New String() {hTmlString.HTMLSpecialFontString(" Qty ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), hTmlString.HTMLSpecialFontString(" Description", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), hTmlString.HTMLSpecialFontString("Unit Ex ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), hTmlString.HTMLSpecialFontString("Tax ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), hTmlString.HTMLSpecialFontString("Total ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong)})

        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right})

        J = 0
        ' Lines run from index 1 to PageLen0, so ivlist0 is read 1-based. A blank or zero PageLen0
        ' produces a header-only table.
        For J = 1 To Val(IvTopRec0.PageLen0)

            TaxPer = Val(ivlist0(J).tax0)
            cost = Val(ivlist0(J).cost0)
            ' The per-line tax is the cost times the percentage. For example, a cost of 20 at 15
            ' gives 3, and the total column then becomes (20 + 3) × qty.
            tax = cost * (TaxPer / 100)

            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            qty = Val(ivlist0(J).Qty0)
            ' A quantity whose text is blank or non-numeric counts as 1, while a literal "0" stays
            ' 0. The Qty column below still prints the raw text, not this adjusted value.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1

            A = CY & Format(cost, CF)
            B = CY & Format(cost * qty, CF)
            C = Format(tax, "0.00")
            D = Format((cost + tax) * qty, "c")

            ' Lines with a file name or a part number starting with ">" get their description
            ' sentence-cased from up to 60 characters. For example, "BLUE WIDGET" becomes "Blue
            ' widget". Other lines print the part number and name concatenated as stored.
            If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then


                ' When OprintNoPart0 is "1", the part number is left out and only the cased name
                ' is shown.
                If CompSetup0.OprintNoPart0 = "1" Then

                    Rub = Trim(UCase(Mid(ivlist0(J).partname0 & Space(1), 1, 1)) & LCase(Mid(ivlist0(J).partname0 & Space(60), 2, 59)))

                Else
                    Rub = Trim(ivlist0(J).partnum0) & "  " & Trim(UCase(Mid(ivlist0(J).partname0 & Space(1), 1, 1)) & LCase(Mid(ivlist0(J).partname0 & Space(60), 2, 59)))


                End If
            Else : Rub = ivlist0(J).partnum0 & ivlist0(J).partname0
            End If

            ' The Tax column shows the stored tax percentage text rather than the computed amount.
            C = Trim(ivlist0(J).tax0)
            ' All money cells on a line are blanked unless printToT is 6. They are also blanked
            ' when the line cost is zero, so free or text-only lines show just quantity and
            ' description.
            If printToT <> 6 Then A = " " : B = " " : D = " " : C = " "
            If cost = 0 Then A = " " : B = " " : D = " " : C = " "
            hTmlString.TableAddInlineRow(New String() {Trim(ivlist0(J).Qty0), Rub, A, C, D})

        Next J

        hTmlString.EndTable()

        hTmlString.WriteSpace()

        hTmlString.FontSize = 2
        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)

        hTmlString.ColumnHeaderWidths(New Integer() {60, 20, 20})

        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right})

        ' Rub and A default to a single space, so rows whose conditions are not met still print
        ' empty cells.
        Rub = " " : A = " "
        ' InStr("N", x) is positive when x is "N" and also when x is empty. An empty status
        ' therefore computes LastDay, but the inner checks still require "N" before a note is
        ' chosen.
        If InStr("N", IvTopRec0.Stat0) > 0 Then

            ' LastDay approximates a day count using 360-day years and 30-day months plus the term
            ' days. For example, year 2020, month 3, term 30 and day 15 give 727200 + 90 + 30 + 15
            ' = 727335. The comparison below only makes sense if todaynumber uses the same scale.
            LastDay = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)

            ' An md0 of "M" adds a flat 30 days instead of the order's day of month.
            If IvTopRec0.md0 = "M" Then
                LastDay = LastDay + 30
            Else
                LastDay = LastDay + Val(IvTopRec0.IDay0)
            End If
            If todaynumber > LastDay Then

                If IvTopRec0.Stat0 = "N" Then
                    A = Ordmodule.BCaseF(CompSetup0.OrdOverDueNote0)
                End If
            Else
                If IvTopRec0.Stat0 = "N" Then
                    A = Ordmodule.BCaseF(CompSetup0.notfillNote0)
                End If
            End If
        End If

        ' A "P" status always gets the filled note, regardless of the due-date test above.
        If IvTopRec0.Stat0 = "P" Then A = Ordmodule.BCaseF(CompSetup0.FilledNote0)

        C = " "

        ' The staff name comes from User0 indexed by Val(Staff0), so a blank Staff0 reads entry 0.
        If IvTopRec0.Stat0 = "N" Then
            C = "Goods Ordered By " & Trim(User0(Val(IvTopRec0.Staff0)).username0)
        End If
        If IvTopRec0.Stat0 = "R" Then
            C = "Goods Returned By " & Trim(User0(Val(IvTopRec0.Staff0)).username0)
            PFontBold = False
        End If
        If printToT = 6 Then Rub = " "
        ' The ex-tax total is derived as the overall total minus the tax total. For example, 115 −
        ' 15 gives 100.
        If printToT = 6 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString("NOTES:", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), "Ex-Tax Total =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})

        If printToT = 6 Then Rub = Format(Val(IvTopRec0.invtaxtot0), "currency")
        ' Each note line is sentence-cased the same way as item descriptions before it is placed
        ' beside a total.
        B = UCase(Mid(CompSetup0.ordnote10 & " ", 1, 1)) & LCase(Mid(CompSetup0.ordnote10 & Space(60), 2, 60))
        hTmlString.TableAddInlineRow(New String() {Trim(B), "Tax Total =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})

        If printToT = 6 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")
        B = UCase(Mid(CompSetup0.ordnote20 & " ", 1, 1)) & LCase(Mid(CompSetup0.ordnote20 & Space(60), 2, 60))
        hTmlString.TableAddInlineRow(New String() {Trim(B), "Total With Tax =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})

        ' Statuses "P" and "C", or any part payment, take the paid branches. Everything else falls
        ' to the last branch.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
            If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then

                ' For "P" and "C", the filled or credited amount is the full total and the unpaid
                ' amount is forced to zero.
                If printToT = 6 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")
                If IvTopRec0.Stat0 = "P" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Filled Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
                If IvTopRec0.Stat0 = "C" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Credited Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
                If printToT = 6 Then Rub = Format(0, "currency")
                hTmlString.TableAddInlineRow(New String() {A, "Unpaid Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})


            Else

                ' For a part payment on an "N" or "R" order, the paid amount is shown and the
                ' remainder is total minus PartPaid. For example, 115 − 40 gives 75.
                If printToT = 6 Then Rub = Format(Val(IvTopRec0.PartPaid0), "currency")
                If IvTopRec0.Stat0 = "N" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Filled Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
                If IvTopRec0.Stat0 = "R" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Credited Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
                If printToT = 6 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                hTmlString.TableAddInlineRow(New String() {A, "Total =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})

            End If

        Else

            ' With nothing paid, the filled or credited row shows zero and the final row shows the
            ' whole total.
            If printToT = 6 Then Rub = Format(0, "currency")
            If IvTopRec0.Stat0 = "N" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Filled Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
            If IvTopRec0.Stat0 = "R" Then hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Credited Amount =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
            If printToT = 6 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")

            hTmlString.TableAddInlineRow(New String() {A, TITLE & " Total =", hTmlString.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
        End If

        hTmlString.EndTable()
        hTmlString.WriteSpace()

        hTmlString.FontSize = 1
        hTmlString.WriteSpace()
        ' The footer is written in a smallest, light grey font after a spacer.
        hTmlString.WriteLine(hTmlString.HTMLSpecialFontString("<font color=#c0c0c0> Copyright GarroNex Software 0800000000", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))

        ' The returned string is everything the builder accumulated across all five tables and the
        ' footer.
        Return hTmlString.HTML

    End Function

End Class
