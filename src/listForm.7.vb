' Prints one page of an order form through the shared Printing helper. PrintcutformData draws
' optional letterhead and boxes, a centred status title and the order body. It then ends the page
' with either a continuation notice or, on the last page, the totals, reference fields, notes,
' signature line and recipient address. PrintsmallformBoxs draws a separate ruled frame of boxes
' and lines. Both routines pass e through and share global font state (PFontName, PFontSize, bold,
' italic, colour), paging globals (Q, P, pageNum) and the order record IvTopRec0.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Spell
Imports rarefind.DigitalDocumentCreation



Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After printOrderbody returns, Q decides the ending. When Q is 0, pageNum advances and the
    ''' page gets the "TOTAL ON NEXT PAGE" notice. Otherwise P = 1 exits with fonts reset, and any
    ''' other P prints the summary; both of these paths set pageNum back to 0.
    ''' </summary>
    Public Sub PrintcutformData(ByVal e As Object)
        Dim tempstr As String
        Dim X As Integer
        Dim Y As Integer
        Dim majperiod As Double
        Dim headstr As String

        ' tempstr starts as one space and goes to OrderStatus and printOrderbody. It is then used
        ' as the leading word of the "Total" and "No." captions.
        tempstr = " "

        ' Setting exportboxs to 1 forces both the letterhead and the boxes, whatever the company
        ' settings say.
        If Val(CompSetup0.OprintLhead0) = 1 Or exportboxs = 1 Then
            Call PrintLetterhead(e)
        End If
        If Val(CompSetup0.OprintBox0) = 1 Or exportboxs = 1 Then
            Call PrintcutformBoxs(e)
        End If
        '' for hard-coded 
        PFontName = "Times New Roman"

        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = System.Drawing.Color.Black


        Call OrderStatus(tempstr)

        X = Printing.TextWidth(e, Rub)
        ' The title is centred within 250 units from HEAD0(1).width0. For example, width0 100 and
        ' a title 90 wide start at 100 + 80 = 180, which is 5 units below height0.
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - X) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)


        ' Q is set to 690 before the body is printed. A result of 0 sends the page to the
        ' continuation footer.
        Q = 690
        Call printOrderbody(e, tempstr, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
        Else
            If P = 1 Then
                PFontSize = 10
                PFontName = "Times New Roman"

                PFontBold = False
                PFontItalic = False
                pageNum = 0

                Exit Sub
            End If

            ' Only a printToT of 6 prints the summary rows. Labels go at x 625 and amounts at x
            ' 768.
            If printToT <> 6 Then
            Else
                PFontSize = 11

                Y = 725

                headstr = ("Tax Total")
                Printing.PrintText(e, headstr, 625, Y, False)
                headstr = Format(Val(IvTopRec0.invtaxtot0), "currency")
                Printing.PrintText(e, headstr, 768, Y, False)

                Y = Y + 15
                headstr = ("Total With Tax")
                Printing.PrintText(e, headstr, 625, Y, False)
                headstr = Format(Val(IvTopRec0.invTotal0), "currency")
                Printing.PrintText(e, headstr, 768, Y, False)

                Y = 775
                headstr = ("Ex-Tax Total")
                Printing.PrintText(e, headstr, 625, Y, False)
                ' The ex-tax figure is derived here: an invTotal0 of 110 with invtaxtot0 10 prints
                ' 100 in currency format.
                headstr = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
                Printing.PrintText(e, headstr, 768, Y, False)

                Y = Y + 19
                headstr = ("Tax Total")
                Printing.PrintText(e, headstr, 625, Y, False)
                headstr = Format(Val(IvTopRec0.invtaxtot0), "currency")
                Printing.PrintText(e, headstr, 768, Y, False)

                Y = Y + 19
                headstr = ("Total With Tax")
                Printing.PrintText(e, headstr, 625, Y, False)
                headstr = Format(Val(IvTopRec0.invTotal0), "currency")
                Printing.PrintText(e, headstr, 768, Y, False)

                Y = Y + 19
                ' This branch is chosen by a nonzero PartPaid0 or status P or C. Otherwise
                ' PartPaid0 is zero, so the line at 860 shows the whole invTotal0.
                If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
                    ' Statuses P and C count as settled. The full invTotal0 is shown as filled or
                    ' credited, and the outstanding figure is fixed at zero.
                    If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
                        If IvTopRec0.Stat0 = "P" Then
                            headstr = ("Filled Amount")
                            Printing.PrintText(e, headstr, 625, Y, False)
                        End If
                        If IvTopRec0.Stat0 = "C" Then
                            headstr = ("Credited Amount")
                            Printing.PrintText(e, headstr, 625, Y, False)
                        End If
                        headstr = Format(Val(IvTopRec0.invTotal0), "currency")
                        Printing.PrintText(e, headstr, 768, Y, False)
                        Y = 860
                        headstr = ("Outstanding Total ")
                        Printing.PrintText(e, headstr, 625, Y, False)
                        headstr = Format(0, "currency")
                        Printing.PrintText(e, headstr, 768, Y, False)
                    Else
                        ' In the part-paid case, PartPaid0 is labelled only for N or R, but the
                        ' amount prints for any status. The balance is invTotal0 minus PartPaid0,
                        ' for example 500 − 200 = 300.
                        If IvTopRec0.Stat0 = "N" Then
                            headstr = ("Filled Amount")
                            Printing.PrintText(e, headstr, 625, Y, False)
                        End If
                        If IvTopRec0.Stat0 = "R" Then
                            headstr = ("Credited Amount")
                            Printing.PrintText(e, headstr, 625, Y, False)
                        End If
                        headstr = Format(Val(IvTopRec0.PartPaid0), "currency")
                        Printing.PrintText(e, headstr, 768, Y, False)
                        Y = 860
                        If InStr("NR", IvTopRec0.Stat0) > 0 Then
                            headstr = "Outstanding Total "
                            Printing.PrintText(e, headstr, 625, Y, False)
                        Else
                            headstr = tempstr + " Total "
                            Printing.PrintText(e, headstr, 625, Y, False)
                        End If
                        headstr = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        Printing.PrintText(e, headstr, 768, Y, False)
                    End If
                Else
                    Y = 860
                    headstr = tempstr + " Total "
                    Printing.PrintText(e, headstr, 625, Y, False)
                    headstr = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    Printing.PrintText(e, headstr, 768, Y, False)
                End If
            End If
            PFontSize = 10
            Y = 775

            ' The spare and code fields are each centred in a 140-unit column at x 15 and x 160.
            ' The caption sits 16 units above the value, and each field needs both its setting "1"
            ' and a non-blank value.
            If CompSetup0.OPrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then

                ' X = (140 − width) / 2, so a 60-unit caption starts at 15 + 40 = 55. Assigning to
                ' the Integer X rounds any half unit.
                X = (140 - Printing.TextWidth(e, Trim(AllSetup0.OrdSpareName0))) / 2
                Printing.PrintText(e, Trim(AllSetup0.OrdSpareName0), 15 + X, Y, True)
                X = (140 - Printing.TextWidth(e, Trim(IvTopRec0.spare10))) / 2
                Printing.PrintText(e, Trim(IvTopRec0.spare10), 15 + X, Y + 16, True)

            End If

            If CompSetup0.OPrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then

                X = (140 - Printing.TextWidth(e, Trim(AllSetup0.OrdCodeName0))) / 2
                Printing.PrintText(e, Trim(AllSetup0.OrdCodeName0), 160 + X, Y, True)
                X = (140 - Printing.TextWidth(e, Trim(IvTopRec0.code0))) / 2
                Printing.PrintText(e, Trim(IvTopRec0.code0), 160 + X, Y + 16, True)

            End If
            Y = 815
            PFontSize = 10
            ' The reference joins the status word, the IPre0 prefix, the trimmed record number and
            ' the supplier number. name0 is printed untrimmed.
            Printing.PrintText(e, tempstr + " No. = " + IvTopRec0.IPre0 + Trim(IvTopRec0.recordnum0) + "  :   Supplier No. = " + Trim(IvTopRec0.Actnum0), 18, Y, True)
            Printing.PrintText(e, "Supplier Name = " + IvTopRec0.name0, 18, Y + 15, True)

            Printing.TextLongprint(e, CompSetup0.ordnote10, 300, 470, 1005, 3, 12, 0)
            Printing.TextLongprint(e, CompSetup0.ordnote20, 300, 470, 1045, 3, 12, 0)

            PFontBold = True

            Y = 846
            PFontSize = 10
            PFontBold = True

            ' The staff name is looked up by indexing User0 with Val(Staff0), so a blank Staff0
            ' gives index 0.
            If IvTopRec0.Stat0 = "N" Then
                Printing.PrintText(e, "Goods Ordered By " + Trim(User0(Val(IvTopRec0.Staff0)).username0) + "  :  " + "Signature.", 18, 955, True)
            End If
            If IvTopRec0.Stat0 = "R" Then
                Printing.PrintText(e, "Goods Returned By " + Trim(User0(Val(IvTopRec0.Staff0)).username0) + "  :  " + "Signature.", 18, 955, True)
                PFontBold = False

            End If
            '' now determine if overdue

            If IvTopRec0.Stat0 = "N" Then
                ' The due figure counts 360-day years and 30-day months. For example, year 1,
                ' month 2 and term 30 give 360 + 60 + 30 = 450. An md0 of "M" adds 30 more; any
                ' other value adds IDay0.
                majperiod = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    majperiod = majperiod + 30
                Else
                    majperiod = majperiod + Val(IvTopRec0.IDay0)
                End If
                ' When todaynumber is above the due figure the overdue note prints; otherwise the
                ' not-filled note prints. Either note goes at y 846 in bold 10 point.
                If todaynumber > majperiod Then
                    If IvTopRec0.Stat0 = "N" Then
                        Call Printing.TextLongprint(e, CompSetup0.OrdOverDueNote0, 425, 18, Y, 2, 12, 0)
                    End If
                Else
                    If IvTopRec0.Stat0 = "N" Then
                        Call Printing.TextLongprint(e, CompSetup0.notfillNote0, 425, 18, Y, 2, 12, 0)
                    End If
                End If
            End If
            ' Filled orders (P) get their own note. C and R get none here.
            If IvTopRec0.Stat0 = "P" Then
                Printing.TextLongprint(e, CompSetup0.FilledNote0, 425, 18, Y, 2, 12, 0)
            End If
            PFontBold = False
            PFontSize = 12
            PFontName = "Times New Roman"
            PFontBold = False
            PFontItalic = False

            ' "To:" prints at y 1000, followed by the three HEAD0 lines at 1018, 1036 and 1054.
            Y = 1000
            headstr = "To:"
            Printing.PrintText(e, headstr, 65, Y, True)
            Y = Y + 18
            Printing.PrintText(e, Trim(HEAD0(1).textdata0), 100, Y, True)
            Y = Y + 18
            Printing.PrintText(e, Trim(HEAD0(2).textdata0), 100, Y, True)
            Y = Y + 18
            Printing.PrintText(e, Trim(HEAD0(3).textdata0), 100, Y, True)
            pageNum = 0
            Exit Sub
        End If
        ' This point is reached only when Q is 0, so the page ends with this notice instead of the
        ' totals.
        PFontSize = 10
        headstr = "TOTAL ON NEXT PAGE"
        Printing.PrintText(e, headstr, 470, 860, True)
    End Sub
    ''' <summary>
    ''' Outlines use a 0.8 pen and inner rules a 0.4 pen, so PDrawWidth is switched before each
    ''' group.
    ''' </summary>
    Public Sub PrintsmallformBoxs(ByVal e As Object)

        ' The blue option changes only the pen colour. It is reset to black at the end so that
        ' later text prints black.
        If Val(CompSetup0.OblueBox0) = 1 Then
            Printing.PForeColor = System.Drawing.Color.RoyalBlue
        End If


        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)

        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)

        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        Printing.PDrawWidth = 0.4
        ' Rules every 25 units from 225 to 325 split the panel spanning 200–350 into six rows, and
        ' the vertical rule at 630 divides each row.
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)
        Printing.PrintLine(e, 630, 200, 630, 350)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 15, 367, 755, 333, 0, 0)
        Printing.PDrawWidth = 0.4
        ' These column rules run from 380 down to 700, which is the table's bottom edge (367 +
        ' 333).
        Printing.PrintLine(e, 75, 380, 75, 700)
        Printing.PrintLine(e, 550, 380, 550, 700)
        Printing.PrintLine(e, 630, 380, 630, 700)
        Printing.PrintLine(e, 675, 380, 675, 700)


        Printing.PDrawWidth = 0.8
        ' The footer block runs from 700 to 810 and is split at x 460. The left part has a row
        ' rule at 740 and three top cells about 148 wide; the right part is divided at x 630 and y
        ' 785.
        Printing.PrintRectangle(e, 15, 700, 755, 110, 0, 0)
        Printing.PrintLine(e, 460, 700, 460, 810)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 740, 460, 740)
        Printing.PrintLine(e, 163, 700, 163, 740)
        Printing.PrintLine(e, 311, 700, 311, 740)

        Printing.PrintLine(e, 460, 785, 770, 785)

        Printing.PrintLine(e, 630, 700, 630, 810)

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)  'Line item description cell boxes

        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        Dim tempstr As String
        tempstr = "Copyright (2007) GarroNex Software 0355500100"
        Printing.PrintText(e, tempstr, 15, 1095, True)


        Printing.PFontSize = 10
        tempstr = ">"
        ' An x of −4 places the ">" markers just outside the frame's left edge.
        Printing.PrintText(e, tempstr, -4, 370, True)


        tempstr = ">"
        Printing.PrintText(e, tempstr, -4, 780, True)   'create little arrow that points to shipping address

        ' The font name and colour are left at Times and black for whatever prints next.
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = System.Drawing.Color.Black    'reset colour to black for later printing

    End Sub
End Class
