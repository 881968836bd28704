' Draws the pages of a printed order onto the print-event object passed in as e, using the shared
' Printing helper. The helper's font, colour and pen settings persist between calls, so each
' routine sets what it needs before it draws. PrintSTDformBoxs draws the fixed frame,
' PrintLetterhead places the logo and header lines from HEAD0, and OrderStatus picks the title and
' caption word. printOrderbody fills the address, the details and the item rows, paging through
' ivlist0 with the shared counter J. PrintTotalspage draws a separate summary of the order form's
' total labels.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the totals summary as a column of labelled, boxed values read from ordform's labels,
    ''' with each row's y stepped down from toy. pageNum is reset to 0 on both the normal path and
    ''' the error path.
    ''' </summary>
    Sub PrintTotalspage(ByVal e As Object)

        On Error GoTo err_print

        Printing.PForeColor = Color.Black
        PrintTopBox(e, toptext, 0)
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Dim lox As Integer = 5
        Dim toy As Integer = 70


        Printing.PFontName = "times new roman"
        Printing.PFontUnderline = False
        Printing.PFontItalic = False
        Printing.PFontSize = 12

        ' The prefix box is placed before both numbers; for example prefix "PO" with numbers 12
        ' and 40 gives "From Order No. PO12 To No. PO40".
        Rub = "From Order No. " & _
                ordform.PreToTotBox.Text & _
                Trim(ordform.FromNumBox.Text) & _
                " To No. " & _
                ordform.PreToTotBox.Text & _
                Trim(ordform.toNumBox.Text)
        ' Prints at toy - 32, which is y 38, above the value rows.
        Printing.PrintText(e, Rub, 260, toy - 32, True)

        Printing.PFontSize = 12
        toy = toy + 30

        Printing.PFontSize = 12
        ' The two steps of 30 and 60 take toy from 70 to 160, where the first boxed row is drawn.
        toy = toy + 60


        Printing.PrintText(e, "Total Cost =", 250, toy, False)
        Printing.PDrawWidth = 0.5
        ' Each box starts 3 above its text row, is 200 wide and 23 high, and holds the label at x
        ' 250; the value is drawn at x 445, just inside the box's right edge at 450.
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.TotCostLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        toy = toy + 35

        Printing.PrintText(e, "Freight Cost =", 250, toy, False)
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.TotMarkExLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        ' The larger step of 60 leaves a gap between the cost pair and the tax rows.
        toy = toy + 60

        Printing.PrintText(e, "ExTax Total =", 250, toy, False)
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.ExTaxTotLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        toy = toy + 35

        Printing.PrintText(e, "Tax Total =", 250, toy, False)
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.TaxTotLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        toy = toy + 45

        ' Bold is switched off again before the value is printed, so only the label is bold.
        Printing.PFontBold = True
        Printing.PrintText(e, "FULL TOTAL =", 250, toy, False)
        Printing.PFontBold = False
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.InvTotLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        toy = toy + 45

        Printing.PFontBold = True
        Printing.PrintText(e, "AMOUNT FILLED =", 250, toy, False)
        Printing.PFontBold = False
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.PartPaidLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With
        toy = toy + 45

        Printing.PFontBold = True
        Printing.PrintText(e, "UN-FILLED TOTAL =", 250, toy, False)
        Printing.PFontBold = False
        Printing.PDrawWidth = 0.5
        Printing.PrintRectangle(e, 250, toy - 3, 200, 23, 0, 3)
        With ordform.OStandingLabel
            Printing.PrintText(e, .Text, 445, toy, False)
        End With

        pageNum = 0

        Exit Sub

err_print:
        ' The error path shows the error number and description and still resets pageNum.
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)

        pageNum = 0

    End Sub

    ''' <summary>
    ''' Places the logo using the position and size held in HEAD0(17), then prints header entries 1
    ''' to 8, each with its own font, size, style flags and colour. All the fields are strings
    ''' parsed with Val.
    ''' </summary>
    Sub PrintLetterhead(ByVal e As Object)

        On Error GoTo err_print
        Dim i As Integer

        ' A width or height that is missing or below 1 is replaced with "5", so the logo is drawn
        ' at least 5 by 5.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"

        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        For i = 1 To 8

            Printing.PFontName = Trim(HEAD0(i).fontname0)
            Printing.PFontSize = Val(Trim(HEAD0(i).sizenum0))
            ' A blank or non-numeric size parses to 0, so it falls back to 8 point.
            If Printing.PFontSize = 0 Then Printing.PFontSize = 8
            ' Each style flag is on only when its field parses to exactly 1.
            Printing.PFontBold = (Val(Trim(HEAD0(i).boldtype0)) = 1)
            Printing.PFontItalic = (Val(Trim(HEAD0(i).ittype0)) = 1)

            Printing.PFontUnderline = (Val(Trim(HEAD0(i).underline0)) = 1)
            Printing.PForeColor = Color.FromName(Trim(HEAD0(i).colorname0))

            Printing.PrintText(e, Trim((HEAD0(i).textdata0)), Val(HEAD0(i).leftpos0), Val(HEAD0(i).toppos0), True)

        Next i

        ' Black is restored so that later drawing does not take the last header line's colour.
        Printing.PForeColor = Color.Black
        Exit Sub
err_print:
        MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        Printing.PForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Draws the image shifted by Printing.alinex and Printing.aliney. Because of On Error Resume
    ''' Next, a failed draw is ignored rather than ending the page.
    ''' </summary>
    Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)

        On Error Resume Next
        PrintArgs.Graphics.DrawImage(Image, LeftPos + Printing.alinex, TopPos + Printing.aliney, Width, Height)

    End Sub

    ''' <summary>
    ''' Sets ivname, the word used in the "No." and "Date" captions, and Rub, the title, from
    ''' IvTopRec0.Stat0. The P = 1 test comes last, so a bin slip overrides any status. An unmatched
    ''' status leaves both values as they were.
    ''' </summary>
    Sub OrderStatus(ByRef ivname As String)

        If IvTopRec0.Stat0 = "P" Then
            ivname = "Order"
            Rub = "Received Order"
        End If

        If IvTopRec0.Stat0 = "N" Then
            ivname = "Order"

            Rub = "ORDER"
        End If


        If IvTopRec0.Stat0 = "R" Then
            ivname = "Return"
            Rub = "Returned Goods"
        End If

        If IvTopRec0.Stat0 = "C" Then
            ivname = "Return"
            Rub = "Credit Received"
        End If
        If P = 1 Then
            ivname = "Order"
            Rub = "Stock Bin Slip"
        End If
    End Sub
    ''' <summary>
    ''' Prints the addressee, the contact numbers, the details grid, the column headings and then
    ''' the item rows starting after J. The caller's bottom is set to 0 when the page fills while
    ''' items remain; it is left unchanged once every item has been printed.
    ''' </summary>
    Private Sub printOrderbody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)

        On Error GoTo err_print
        Dim toblb As Integer
        Dim ivtit As String
        Dim lox As Integer = 5
        Dim toy As Integer = 225
        Printing.PFontSize = 12

        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        toy = toy + 15

        Printing.PrintText(e, "To: ", 65, toy, True)

        ' With a blank first name, only the surname is printed.
        If Trim(IvTopRec0.first0) = "" Then
            Printing.PrintText(e, Trim((IvTopRec0.name0)), 100, toy, True)
        Else

            Printing.PrintText(e, Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0), 100, toy, True)
        End If
        If Trim(IvTopRec0.contact0) <> "" Then

            toy = toy + 18
            Printing.PrintText(e, Trim(IvTopRec0.contact0), 100, toy, True)


        End If

        toy = toy + 18

        ' Bin slips (P = 1) skip the address lines.
        If P = 1 Then GoTo noadd

        ' An add2tag0 of 0 uses the main address; any other value uses the D-prefixed delivery
        ' fields.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Printing.PrintText(e, Trim(IvTopRec0.add0), 100, toy, True)


            toy = toy + 18
            Printing.PrintText(e, Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0), 100, toy, True)

        Else

            Printing.PrintText(e, Trim(IvTopRec0.Dadd0), 100, toy, True)


            toy = toy + 18
            Printing.PrintText(e, Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0), 100, toy, True)

        End If
noadd:

        ' The numbers line always sits at y 337, however many address lines were printed.
        toy = 337
        lox = 25
        Printing.PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then

            Printing.PrintText(e, "Supplier Ph " & Trim(IvTopRec0.ph0), lox + 6, toy, True)
            ' lox moves right only when a number is printed, so the numbers that are present pack
            ' to the left; with no phone, the fax prints at x 25.
            lox = lox + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then

            Printing.PrintText(e, "Fax " & Trim(IvTopRec0.fax0), lox, toy, True)
            lox = lox + 140
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then

            Printing.PrintText(e, "Mob " & Trim(IvTopRec0.MOB0), lox, toy, True)
        End If
        Printing.PFontSize = 11

        ' Str puts a leading space before a positive number, giving "Page 2".
        Printing.PrintText(e, "Page" & Str(pageNum), 15, 205, True)

        Printing.PrintText(e, ivname & " No.", 500, 204, True)

        Printing.PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0), 645, 204, True)

        Printing.PrintText(e, ivname & " Date", 500, 229, True)
        Printing.PrintText(e, IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0, 645, 229, True)


        ' A customer account number, when present, replaces the supplier number in this row.
        If Trim(custrec0.credact0) <> "" Then
            Printing.PrintText(e, "Account Number", 500, 254, True)
            Printing.PrintText(e, custrec0.credact0, 645, 254, True)
        Else
            Printing.PrintText(e, "Supplier Number", 500, 254, True)
            Printing.PrintText(e, IvTopRec0.Actnum0, 645, 254, True)
        End If

        Printing.PrintText(e, "Job Number", 500, 254 + 25, True)
        Printing.PrintText(e, Trim(IvTopRec0.job0), 645, 254 + 25, True)

        Printing.PrintText(e, "Reference Number", 500, 254 + 50, True)
        Printing.PrintText(e, Trim(IvTopRec0.order0), 645, 254 + 50, True)

        If Trim(IvTopRec0.taxnum0) <> "" Then
            Printing.PrintText(e, "Sales Tax Number", 500, 254 + 75, True)
            Printing.PrintText(e, Trim(IvTopRec0.taxnum0), 645, 254 + 75, True)
        End If


        Printing.PFontSize = 10
        Printing.PrintText(e, "Qty.", 30, 360, True)
        Printing.PrintText(e, "Description", 210, 360, True)
        ' Bin slips head the right-hand columns with part number and bin. Otherwise they show
        ' price and tax, and OprintExTax0 = "1" chooses the ex-tax total heading.
        If P = 1 Then

            Printing.PrintText(e, "Part Number", 550, 360, True)

            Printing.PrintText(e, "Bin Loc.", 690, 360, True)
        Else
            Printing.PrintText(e, "Unit ExPrice", 550, 360, True)
            Printing.PrintText(e, "Tax", 640, 360, True)
            If CompSetup0.OprintExTax0 = "1" Then
                Printing.PrintText(e, "Ex Total", 690, 360, True)
            Else
                Printing.PrintText(e, "Total", 700, 360, True)
            End If

        End If
        Printing.PFontSize = 10
        toy = 385
        ' toblb is passed to TextLongprint for descriptions; it is reduced by 100 where the text
        ' starts 100 further right, at 180 instead of 80.
        toblb = 485

Skip:
        ' J is the index of the last item printed and persists between calls, so a new page
        ' resumes after it. The loop ends once J reaches the item count in PageLen0.
        If J = CInt(Val(IvTopRec0.PageLen0)) Then

            Exit Sub
        End If
        J = J + 1

        Printing.PrintText(e, ivlist0(J).Qty0, 73, toy, False)
        TaxPer = Val(ivlist0(J).tax0)
        cost = Val(ivlist0(J).cost0)
        ' Tax is per unit; for example, cost 20 at 15% gives tax 3, and with qty 2 the total D is
        ' (20 + 3) * 2 = 46 and B is the ex-tax 40.
        tax = cost * (TaxPer / 100)
        nogst = Val(ivlist0(J).TaxBeforMarkup0)

        qty = Val(ivlist0(J).Qty0)
        ' A blank or non-numeric quantity counts as 1, but a literal "0" stays 0.
        If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
        A = CY & Format(cost, CF)
        B = CY & Format(cost * qty, CF)
        C = Format(tax, "0.00")
        D = Format((cost + tax) * qty, "c")

        ' Totals of 100000 or more in magnitude drop the row font to 9 point.
        If Math.Abs(Val(IvTopRec0.invTotal0)) < 100000 Then
            Printing.PFontSize = 10
        Else
            Printing.PFontSize = 9
        End If


        ' Price columns appear only on non-bin-slip rows when printToT is 6 or the part number
        ' starts with "-". Other non-bin-slip rows print no prices.
        If (printToT = 6 And P = 0) Or (Mid(ivlist0(J).partnum0, 1, 1) = "-" And P = 0) Then

            ' Rows with zero cost leave the price columns empty.
            If Val(ivlist0(J).cost0) <> 0 Then


                Printing.PrintText(e, A, 630, toy, False)
                ' OPrintTaxPrice0 = "1" prints the tax amount; otherwise the tax percentage is
                ' printed.
                If CompSetup0.OPrintTaxPrice0 = "1" Then
                Printing.PrintText(e, C, 675, toy, False)
                Else
                Printing.PrintText(e, Val(ivlist0(J).tax0).ToString() & "%", 670, toy, False)

                End If

                If CompSetup0.OprintExTax0 = "1" Then
                    Printing.PrintText(e, B, 768, toy + 0, False)

                Else
                    Printing.PrintText(e, D, 768, toy + 0, False)
                End If

            End If
        Else
            If P = 1 Then
                ' For a bin slip, the part record is loaded from the row's file name plus ".Pbf"
                ' at its record number, so that partrec0's part number can be printed. Rows
                ' without that reference print only the bin.
                If Trim(ivlist0(J).FileName0) <> "" And CInt(Val(ivlist0(J).recordNum0)) > 0 Then


                    ivtit = Trim(ivlist0(J).FileName0)

                    loadone(ivtit & ".Pbf", 0, Val(ivlist0(J).recordNum0), 1, partln)
                    Printing.PrintText(e, partrec0.partnum0, 550, toy, True)

                End If
                Printing.PrintText(e, ivlist0(J).bin0, 768, toy + 0, False)

            End If
        End If


        Printing.PFontSize = 10
        ' With OprintNoPart0 = "1", rows that have a file name or a part number starting ">" print
        ' the name alone. All other rows print the part number joined to the name.
        If CompSetup0.OprintNoPart0 = "1" Then

            If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then

                Rub = RTrim(ivlist0(J).partname0)
                Printing.TextLongprint(e, Rub, toblb, 80, toy, 2, 12, 0)

            Else
                Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                Printing.TextLongprint(e, Rub, toblb, 80, toy, 2, 12, 0)

            End If
        Else
            If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                ' With OColumnPart0 = "1" and a part number narrower than 100, the part number
                ' gets its own column at 80 and the description moves to 180.
                If (CompSetup0.OColumnPart0 = "1") And Printing.TextWidth(e, RTrim(ivlist0(J).partnum0)) < 100 Then
                    Printing.PrintText(e, ivlist0(J).partnum0, 80, toy, True)
                    Printing.TextLongprint(e, RTrim(ivlist0(J).partname0), toblb - 100, 180, toy, 2, 12, 0)
                Else

                    Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, toblb, 80, toy, 2, 12, 180)

                End If
            Else
                Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                Printing.TextLongprint(e, Rub, toblb, 80, toy, 2, 12, 0)
            End If
        End If
        Printing.PFontBold = False
        toy = toy + 4

        ' When the page is full with items remaining, bottom is set to 0 and J is kept, so the
        ' next page continues from the next item.
        If toy > bottom And J < CInt(Val(IvTopRec0.PageLen0)) Then
            bottom = 0
            Exit Sub
        End If

        GoTo Skip
err_print:
        MsgBox("An error Printing was made")
    End Sub


    ''' <summary>
    ''' Draws the fixed frame in RoyalBlue when OblueBox0 is 1. It lays out the title box, the
    ''' address box, the details grid, the item area with its column rules, the totals grid and the
    ''' instruction box. Font and colour are then reset for the text that follows.
    ''' </summary>
    Sub PrintSTDformBoxs(ByVal e As Object)

        If Val((CompSetup0.OblueBox0)) = 1 Then Printing.PForeColor = Color.RoyalBlue

        Printing.PDrawWidth = 0.8


        ' The title box's position is taken from HEAD0(1).width0 and height0, with a fixed size of
        ' 255 by 34.
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)


        'print box for the to and invoice no.
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)

        ' The details grid runs in 25-unit rows from 200 to 350, matching printOrderbody's caption
        ' rows at 204 to 329. The divider at 630 separates captions at 500 from values at 645.
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)

        Printing.PrintLine(e, 485, 325, 770, 325)

        Printing.PrintLine(e, 630, 200, 630, 350)


        Printing.PDrawWidth = 0.8
        'rubric box and lines
        Printing.PrintRectangle(e, 15, 367, 755, 478, 0, 0)

        Printing.PDrawWidth = 0.4
        ' The vertical rules at 75, 550, 630 and 675 bound the Qty, Description, price and tax
        ' columns whose headings printOrderbody prints at y 360.
        Printing.PrintLine(e, 75, 380, 75, 845)
        Printing.PrintLine(e, 550, 380, 550, 845)

        Printing.PrintLine(e, 630, 380, 630, 845)
        Printing.PrintLine(e, 675, 380, 675, 845)


        Printing.PDrawWidth = 0.8

        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)


        ' rubric bttom lines
        Printing.PrintRectangle(e, 460, 845, 310, 130, 0, 0)
        'print box for the discount, Postage, Total amount
        Printing.PDrawWidth = 0.4
        ' The totals grid below the item area has 26-unit rows from 845 to 975, divided at x 630.
        Printing.PrintLine(e, 460, 871, 770, 871)
        Printing.PrintLine(e, 460, 897, 770, 897)
        Printing.PrintLine(e, 460, 923, 770, 923)

        Printing.PrintLine(e, 460, 949, 770, 949)

        Printing.PrintLine(e, 630, 845, 630, 975)
        'print box for the catalog instruction
        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 855, 430, 117, 0, 5)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 895, 445, 895)
        Printing.PrintLine(e, 158, 855, 158, 895)
        Printing.PrintLine(e, 301, 855, 301, 895)

        Printing.PDrawWidth = 0.5
        ' The footer line is printed in 5 point at y 1095.
        Printing.PFontSize = 5
        Printing.PrintText(e, "Copyright (2007) Northwind Traders 0800000000", 0, 1095, True)

        Printing.PFontSize = 10

        Printing.PrintText(e, ">", -4, 370, True)
        Printing.PrintText(e, ">", -4, 370 + 410, True)

        ' Black and an 8-point Times New Roman font are restored so that later text is not drawn
        ' in the box colour.
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = Color.Black
        Printing.PFontSize = 8

    End Sub


End Class
