' Draws one page of an order form through the shared Printing helper, taking its data from
' module-level records such as IvTopRec0, CompSetup0, AllSetup0 and User0. PrintSTDformData can
' print the letterhead and box outline first, then a centred status title, then hands the line
' items to printOrderbody. It prints totals, custom fields, signature and notes only when that
' body did not overflow the page. PrintcutformBoxs draws a fixed grid of rectangles and rules at
' absolute coordinates, using the same units as the text positions. Both routines change the
' shared Printing font and colour state and reset it before returning.
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports RareFind.DigitalDocumentCreation
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub PrintSTDformData(ByVal e As Object)
        Dim X As Integer
        Dim s As String = " "
        Dim y As Integer
        Dim BRKPdisc As Double
        Dim Atxt As String
        ' Val turns the setup text into a number, so a setting of "1" or an exportboxs value of 1
        ' makes the letterhead print.
        If Val(CompSetup0.OprintLhead0) = 1 Or exportboxs = 1 Then
            Call PrintLetterhead(e)
        End If
        If Val(CompSetup0.OprintBox0) = 1 Or exportboxs = 1 Then
            Call PrintSTDformBoxs(e)
        End If
        Printing.PFontName = "Times New Roman"
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        ' s starts as a single space and is passed to OrderStatus; it is used later as the label
        ' prefix of the balance line.
        Call OrderStatus(s)
        ' Centres Rub in a 250-unit band that starts at HEAD0(1).width0. For example, a text width
        ' of 120 gives an offset of (250-120)/2 = 65.
        X = Printing.TextWidth(e, Rub)
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - X) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q is set to 810 before printOrderbody runs; a zero afterwards is treated as a page
        ' overflow.
        Q = 810
        Call printOrderbody(e, s, Q)

        ' On overflow, pageNum is advanced and not reset, the carry-over message is printed, and
        ' the totals are left for the next page.
        If Q = 0 Then
            pageNum = pageNum + 1
            Atxt = "TOTAL ON NEXT PAGE"
            Printing.PrintText(e, Atxt, 470, 880, True)
            Exit Sub
        ElseIf P = 1 Then
            Printing.PFontSize = 10
            Printing.PFontName = "Times New Roman"
            Printing.PFontBold = False
            Printing.PFontItalic = False
            pageNum = 0
            Exit Sub
        End If
        ' Only printToT = 6 prints the totals block; any other value skips it. Rows start at y
        ' 850, 26 units apart, with labels at x 625 and amounts at x 768.
        Select Case printToT
            Case 6
                'display total, ex tax total and total cost
                Printing.PFontSize = 12
                y = 850
                Atxt = "Ex-Tax Total"
                Printing.PrintText(e, Atxt, 625, y, False)
                ' The ex-tax amount is the total minus the tax, e.g. 110 - 10 = 100.
                Atxt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
                Printing.PrintText(e, Atxt, 768, y, False)
                y = y + 26
                Atxt = "Tax Total"
                Printing.PrintText(e, Atxt, 625, y, False)
                Atxt = Format(Val(IvTopRec0.invtaxtot0), "currency")
                Printing.PrintText(e, Atxt, 768, y, False)
                y = y + 26
                Atxt = "Total With Tax"
                Printing.PrintText(e, Atxt, 625, y, False)
                Atxt = Format(Val(IvTopRec0.invTotal0), "currency")
                Printing.PrintText(e, Atxt, 768, y, False)
                y = y + 26
                If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
                    ' Status P or C prints the full total as filled or credited, followed by an
                    ' outstanding amount of zero.
                    If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
                        If IvTopRec0.Stat0 = "P" Then
                            Atxt = "Filled Amount"
                            Printing.PrintText(e, Atxt, 625, y, False)
                        End If
                        If IvTopRec0.Stat0 = "C" Then
                            Atxt = "Credited Amount"
                            Printing.PrintText(e, Atxt, 625, y, False)
                        End If
                        Atxt = Format(Val(IvTopRec0.invTotal0), "currency")
                        Printing.PrintText(e, Atxt, 768, y, False)
                        y = y + 25
                        Atxt = "Outstanding Total "
                        Printing.PrintText(e, Atxt, 625, y, False)
                        Atxt = Format(0, "currency")
                        Printing.PrintText(e, Atxt, 768, y, False)

                    Else
                        ' With a part payment and any other status, the paid amount prints on this
                        ' row. Only N or R also print a label here.
                        If IvTopRec0.Stat0 = "N" Then
                            Atxt = "Filled Amount"
                            Printing.PrintText(e, Atxt, 625, y, False)
                        End If
                        If IvTopRec0.Stat0 = "R" Then
                            Atxt = "Credited Amount"
                            Printing.PrintText(e, Atxt, 625, y, False)
                        End If
                        Atxt = Format(Val(IvTopRec0.PartPaid0), "currency")
                        Printing.PrintText(e, Atxt, 768, y, False)
                        y = y + 25
                        ' InStr is positive when Stat0 occurs within "NR", which includes N and R;
                        ' every other status gets the s-prefixed label.
                        If InStr("NR", IvTopRec0.Stat0) > 0 Then
                            Atxt = "Outstanding Total "
                            Printing.PrintText(e, Atxt, 625, y, False)
                        Else
                            Atxt = s & " Total "
                            Printing.PrintText(e, Atxt, 625, y, False)
                        End If
                        ' Balance is the total minus the part payment, e.g. 110 - 40 = 70.
                        Atxt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        Printing.PrintText(e, Atxt, 768, y, False)
                    End If
                Else
                    ' With no payment and a status other than P or C, one row is skipped; since
                    ' PartPaid0 is zero here, the balance equals the full total.
                    y = y + 25
                    Atxt = s & " Total "
                    Printing.PrintText(e, Atxt, 625, y, False)
                    Atxt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    Printing.PrintText(e, Atxt, 768, y, False)

                End If
        End Select

        Printing.PFontSize = 10
        y = 860
        ' Prints the optional spare field as a caption with its value 16 units below. Both are
        ' centred in a 140-wide column from x 15, so a width of 60 gives x = 15 + 40 = 55.
        If CompSetup0.OPrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            Dim L As Single = 140
            Atxt = Trim(AllSetup0.OrdSpareName0)
            X = (L - Printing.TextWidth(e, Atxt)) / 2
            Printing.PrintText(e, Trim(AllSetup0.OrdSpareName0), 15 + X, y, True)
            L = 140
            Atxt = Trim(IvTopRec0.spare10)
            X = (L - Printing.TextWidth(e, Atxt)) / 2
            Printing.PrintText(e, Trim(IvTopRec0.spare10), 15 + X, y + 16, True)

        End If
        ' Same centring as the spare field, but in the next column, starting at x 160.
        If CompSetup0.OPrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
            Dim L As Single = 140
            Atxt = Trim(AllSetup0.OrdCodeName0)
            X = (L - Printing.TextWidth(e, Atxt)) / 2
            Printing.PrintText(e, Trim(AllSetup0.OrdCodeName0), 160 + X, y, True)
            L = 140
            Atxt = Trim(IvTopRec0.code0)
            X = (L - Printing.TextWidth(e, Atxt)) / 2
            Printing.PrintText(e, Trim(IvTopRec0.code0), 160 + X, y + 16, True)

        Else

        End If
        Printing.PFontBold = True
        ' Looks up the staff name by the numeric value of Staff0.
        If IvTopRec0.Stat0 = "N" Then
            Atxt = "Goods Ordered By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
            Printing.PrintText(e, Atxt, 18, 955, True)
        End If
        If IvTopRec0.Stat0 = "R" Then
            Atxt = "Goods Returned By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
            Printing.PrintText(e, Atxt, 18, 955, True)
            Printing.PFontBold = False
        End If
        y = 895
        Printing.PFontSize = 10
        ' Prints the two configured order notes at y 895 and 920 with identical layout arguments.
        Printing.TextLongprint(e, CompSetup0.ordnote10, 425, 18, y, 2, 12, 0)
        y = 920
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.ordnote20, 425, 18, y, 2, 12, 0)
        Printing.PFontBold = True
        y = 985
        Printing.PFontSize = 10
        If IvTopRec0.Stat0 = "N" Then
            ' Builds an approximate day count from year*360 + month*30 + term, then adds 30 when
            ' md0 is "M" or the invoice day otherwise. For example, year 10, month 3, term 30 and
            ' day 5 give 3600+90+30+5 = 3725. todaynumber must be on the same scale for the
            ' overdue comparison.
            BRKPdisc = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                BRKPdisc = BRKPdisc + 30
            Else
                BRKPdisc = BRKPdisc + Val(IvTopRec0.IDay0)
            End If
            If todaynumber > BRKPdisc Then
                Printing.TextLongprint(e, "NOTE: " & CompSetup0.OrdOverDueNote0, 425, 18, y, 2, 12, 0)
            Else
                Printing.TextLongprint(e, "NOTE: " & CompSetup0.notfillNote0, 425, 18, y, 2, 12, 0)
            End If
        End If
        ' Filled orders get the filled note at the same y as the overdue or unfilled note.
        If IvTopRec0.Stat0 = "P" Then
            Printing.TextLongprint(e, "NOTE: " & CompSetup0.FilledNote0, 425, 18, y, 2, 12, 0)
        End If
        ' Restores the default font and clears pageNum so the next form starts from a known state.
        Printing.PFontBold = False
        Printing.PFontSize = 10
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Colours the outline royal blue only when OblueBox0 is 1; otherwise it keeps the current
    ''' colour.
    ''' </summary>
    Public Sub PrintcutformBoxs(ByVal e As Object)
        If Val(CompSetup0.OblueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        Printing.PDrawWidth = 0.8
        ' Header box at the same HEAD0(1) origin used to centre the status title in
        ' PrintSTDformData.
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)

        Printing.PDrawWidth = 0.4
        ' Five rules 25 units apart plus a divider at x 630 split the 485,200 box into six rows of
        ' two cells.
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 367, 755, 353, 0, 0)

        Printing.PDrawWidth = 0.4
        ' Column dividers for the item area, running from y 380 to 720.
        Printing.PrintLine(e, 75, 380, 75, 720)
        Printing.PrintLine(e, 550, 380, 550, 720)
        Printing.PrintLine(e, 630, 380, 630, 720)
        Printing.PrintLine(e, 675, 380, 675, 720)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 460, 720, 310, 40, 0, 0)
        Printing.PrintLine(e, 630, 720, 630, 760)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 20, 357, 742, 21 - 0, 0, 4)


        Printing.PDrawWidth = 0.4
        ' A dotted rule at y 765 separates the upper section from the lower boxes.
        Printing.PrintdotLine(e, 15, 765, 800, 765)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 770, 430, 110, 0, 5)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 810, 445, 810)
        Printing.PrintLine(e, 158, 770, 158, 810)
        Printing.PrintLine(e, 301, 770, 301, 810)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 460, 770, 310, 110, 0, 0)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 460, 855, 770, 855)
        Printing.PrintLine(e, 630, 770, 630, 880)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 995, 430, 90, 0, 5)
        Printing.PrintRectangle(e, 460, 995, 310, 90, 0, 0)

        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        Dim s As String = "Copyright (2007) Fabrikam Labs 0855501234"
        Printing.PrintText(e, s, 0, 1095, True)
        ' If any step of the Wingdings marker printing fails, control jumps to label 1, which
        ' draws both markers as ">" in Times New Roman instead.
        On Error GoTo 1
        Printing.PFontSize = 12
        Printing.PFontName = "Wingdings"
        s = "#"
        Printing.PrintText(e, s, -4, 753, True)
        Printing.PFontSize = 10
        Printing.PFontName = "Times New Roman"
        s = ">"
        Printing.PrintText(e, s, -4, 370, True)
        ' Colour returns to black so later text is not drawn in blue.
        Printing.PForeColor = Color.Black
        Exit Sub
1:
        ' Fallback path. The font size is whatever was in effect when the failure happened.
        Printing.PFontName = "Times New Roman"
        s = ">"
        Printing.PrintText(e, s, -4, 753, True)
        s = ">"
        Printing.PrintText(e, s, -4, 370, True)
        Printing.PForeColor = Color.Black
    End Sub
End Class
