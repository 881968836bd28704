' Prints an order on either a small or a long page layout. Each data routine optionally draws the
' letterhead and ruled boxes, then prints a centred title (Rub, printed right after
' OrderStatus(findtax) runs), and lets printOrderbody print the item lines. After that it either
' marks a carry-over to the next page or prints the totals, custom fields, signature line and
' notes. Both layouts share the form's print state (PFont*, PForeColor, PDrawWidth, pageNum, Q, P)
' through the PrintText, PrintLine and PrintRectangle helpers, so any font setting left by one
' step carries into the next.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Public Class listForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Small-page order print. findtax starts as a single space and is passed to OrderStatus; it is
	''' later used as the prefix of a total label.
	''' </summary>
	Public Sub PrintsmallformData(ByVal e As Object)
		Dim findtax As String
		Dim X, I As Integer
		Dim ratio As Single, S As Double
		Dim tpstring As String
		findtax = " "
		' Letterhead and boxes print when the setup flag is 1 or when exportboxs is 1, so an
		' export always includes the form frame.
		If Val(CompSetup0.OprintLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
		If Val(CompSetup0.OprintBox0) = 1 Or exportboxs = 1 Then PrintsmallformBoxs(e)
		PFontName = "Times New Roman"
		PFontSize = 16
		PFontBold = True
		PFontItalic = False
		PFontUnderline = False
		PForeColor = System.Drawing.Color.Black
		OrderStatus(findtax)
		' Centres the title in a 250-unit band starting at the header position. For example, with
		' width0 = 100 and a title width of 90, the text starts at 100 + (250 - 90) / 2 = 180.
		X = TextWidth(e, Rub)
		Call PrintText(e, Rub, (Val(HEAD0(1).width0) + ((250 - X) / 2)), CInt(Val(HEAD0(1).height0)) + 5, True)
		' Q is set to 660 just before printOrderbody; the long layout uses 960 here, which matches
		' its taller body box. After the call, Q = 0 is treated as overflow: pageNum advances and
		' the routine falls through to the carry-over line at the end.
		Q = 660
		printOrderbody(e, findtax, Q)
		If Q = 0 Then
			pageNum += 1
		ElseIf P = 1 Then
			PFontSize = 10
			PFontName = "Times New Roman"
			PFontBold = False
			PFontItalic = False
			pageNum = 0
			Exit Sub
		Else
			' The money block prints only when printToT is 6; any other value goes straight to the
			' footer fields.
			If printToT <> 6 Then
			Else
				PFontSize = 12
				' Rows are 19 units apart starting at 705, with a 27-unit gap before the
				' outstanding row. For example, invTotal 110 and invtaxtot 10 give an Ex-Tax Total
				' of 100, a Tax Total of 10 and a Total With Tax of 110.
				I = 705
				tpstring = "Ex-Tax Total"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				tpstring = "Tax Total"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invtaxtot0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				tpstring = "Total With Tax"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invTotal0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				' Status P or C shows the full total as settled with an outstanding amount of 0.
				' Otherwise a non-zero PartPaid shows the paid amount and the remainder. For
				' example, with status N, a total of 110 and PartPaid 40, the form shows Filled
				' Amount 40 and Outstanding 70. With no part payment and any other status, only a
				' single total row prints.
				If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
					If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
						If IvTopRec0.Stat0 = "P" Then
							tpstring = "Filled Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						If IvTopRec0.Stat0 = "C" Then
							tpstring = "Credited Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.invTotal0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
						I += 27
						tpstring = "Outstanding Total"
						Call PrintText(e, tpstring, 625, I, False)
						tpstring = Format(0, "currency")
						Call PrintText(e, tpstring, 768, I, False)
					Else
						If IvTopRec0.Stat0 = "N" Then
							tpstring = "Filled Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						If IvTopRec0.Stat0 = "R" Then
							tpstring = "Credited Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.PartPaid0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
						I += 27
						' The test is true for status N or R, which get the "Outstanding Total"
						' label; any other status uses findtax as the label prefix.
						If InStr("NR", IvTopRec0.Stat0) > 0 Then
							tpstring = "Outstanding Total"
							Call PrintText(e, tpstring, 625, I, False)
						Else
							tpstring = findtax + " Total"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
					End If
				Else
					I += 27
					tpstring = findtax + " Total "
					Call PrintText(e, tpstring, 625, I, False)
					tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
					Call PrintText(e, tpstring, 768, I, False)
				End If
			End If
			PFontSize = 10
			I = 705
			' Each custom field is centred in a 140-wide column, starting at x 15 for the spare
			' field and x 170 for the code field. For example, a text width of 40 gives X = 50, so
			' the text prints at 65. The caption goes on one line and the value 16 units below it.
			If CompSetup0.OPrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
				ratio = 140
				tpstring = Trim(AllSetup0.OrdSpareName0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(AllSetup0.OrdSpareName0)
				Call PrintText(e, tpstring, 15 + X, I, True)
				ratio = 140
				tpstring = Trim(IvTopRec0.spare10)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(IvTopRec0.spare10)
				Call PrintText(e, tpstring, 15 + X, I + 16, True)
			End If
			If CompSetup0.OPrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
				ratio = 140
				tpstring = Trim(AllSetup0.OrdCodeName0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(AllSetup0.OrdCodeName0)
				Call PrintText(e, tpstring, 170 + X, I, True)
				ratio = 140
				tpstring = Trim(IvTopRec0.code0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(IvTopRec0.code0)
				Call PrintText(e, tpstring, 170 + X, I + 16, True)
			End If
			PFontBold = True
			If IvTopRec0.Stat0 = "N" Then
				' The staff member's name comes from User0, indexed by the numeric value of
				' Staff0.
				tpstring = "Goods Ordered By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
				Call PrintText(e, tpstring, 18, 792, True)
			End If
			If IvTopRec0.Stat0 = "R" Then
				tpstring = "Goods Returned By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
				Call PrintText(e, tpstring, 18, 792, True)
				PFontBold = False
			End If
			I = 741
			PFontSize = 10
			' Two setup note lines are wrapped by TextLongprint within a width of 425 from x 18,
			' starting at 741 and 766.
			TextLongprint(e, CompSetup0.ordnote10, 425, 18, I, 2, 12, 0)
			I = 766
			PFontSize = 10
			TextLongprint(e, CompSetup0.ordnote20, 425, 18, I, 2, 12, 0)
			PFontBold = True
			I = 817
			PFontSize = 10
			If InStr("N", IvTopRec0.Stat0) > 0 Then
				' Builds a rough day number from 360-day years and 30-day months plus the term.
				' For example, year 10, month 3, term 30 and day 5 give 3600 + 90 + 30 + 5 = 3725;
				' md0 = "M" adds 30 in place of the day. If todaynumber is larger, the overdue
				' note prints; otherwise the not-filled note prints.
				S = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
				If IvTopRec0.md0 = "M" Then
					S += 30
				Else
					S += Val(IvTopRec0.IDay0)
				End If
				If todaynumber > S Then
					If IvTopRec0.Stat0 = "N" Then
						tpstring = "NOTE: " & CompSetup0.OrdOverDueNote0
						Call PrintText(e, tpstring, 18, I, True)
					End If
				Else
					If IvTopRec0.Stat0 = "N" Then
						tpstring = "NOTE: " & CompSetup0.notfillNote0
						Call PrintText(e, tpstring, 18, I, True)
					End If
				End If
			End If
			If IvTopRec0.Stat0 = "P" Then
				tpstring = "NOTE: " & CompSetup0.FilledNote0
				Call PrintText(e, tpstring, 18, I, True)
			End If
			PFontBold = False
			pageNum = 0
			Exit Sub
		End If
		' Reached only when Q came back as 0, so the totals block is replaced by a carry-over
		' notice.
		tpstring = "TOTAL ON NEXT PAGE"
		Call PrintText(e, tpstring, 470, 790, True)
	End Sub
	''' <summary>
	''' Draws the long-page frame. Outer boxes use a pen width of 0.8 and inner rules 0.4, in royal
	''' blue when OblueBox0 is 1; the colour is reset to black on exit.
	''' </summary>
	Public Sub PrintlongformBoxs(ByVal e As Object)
		If Val(CompSetup0.OblueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
		PDrawWidth = 0.8
		' Header box, 255 wide, at the same position where the data routines centre the title.
		Call PrintRectangle(e, CInt(Val(HEAD0(1).width0)), CInt(Val(HEAD0(1).height0)), 255, 34, 0, 5)
		Call PrintRectangle(e, 15, 225, 455, 100, 0, 5)
		' A 285 by 150 grid split into six rows 25 units high and two columns at x 630.
		Call PrintRectangle(e, 485, 200, 285, 150, 0, 0)
		PDrawWidth = 0.4
		Call PrintLine(e, 485, 225, 770, 225)
		Call PrintLine(e, 485, 250, 770, 250)
		Call PrintLine(e, 485, 275, 770, 275)
		Call PrintLine(e, 485, 300, 770, 300)
		Call PrintLine(e, 485, 325, 770, 325)
		Call PrintLine(e, 630, 200, 630, 350)
		PDrawWidth = 0.8
		' Item body, 15 to 770 across and 367 to 1000 down, with column rules at 75, 550, 630 and
		' 675.
		Call PrintRectangle(e, 15, 367, 755, 633, 0, 0)
		PDrawWidth = 0.4
		Call PrintLine(e, 75, 380, 75, 1000)
		Call PrintLine(e, 550, 380, 550, 1000)
		Call PrintLine(e, 630, 380, 630, 1000)
		Call PrintLine(e, 675, 380, 675, 1000)
		PDrawWidth = 0.8
		' Footer, 1000 to 1110 down, split at 460 and 630. Its upper-left part, above 1040, is
		' split into three cells at 163 and 311.
		Call PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
		Call PrintLine(e, 460, 1000, 460, 1110)
		PDrawWidth = 0.4
		Call PrintLine(e, 15, 1040, 460, 1040)
		Call PrintLine(e, 163, 1000, 163, 1040)
		Call PrintLine(e, 311, 1000, 311, 1040)
		Call PrintLine(e, 460, 1085, 770, 1085)
		Call PrintLine(e, 630, 1000, 630, 1110)
		PDrawWidth = 0.8
		' Heading strip across the top of the item body.
		Call PrintRectangle(e, 20, 357, 742, 21, 0, 4)
		PDrawWidth = 0.5
		PFontSize = 5
		Dim printcopyRight As String = "Copyright (2007) GarroNex Software 0000000000"
		Call PrintText(e, printcopyRight, 15, 1110, True)
		PFontSize = 10
		printcopyRight = ">"
		' The ">" marks are printed at x -4 with normal-sized text, at heights 370 and 780.
		Call PrintText(e, printcopyRight, -4, 370, True)
		printcopyRight = ">"
		Call PrintText(e, printcopyRight, -4, 780, True)
		PFontName = "Times New Roman"
		PForeColor = System.Drawing.Color.Black
	End Sub
	''' <summary>
	''' Long-page order print. It follows the same steps as the small layout, with the page value
	''' 960, the footer starting at 1005 and the signature line at 983. The notes at 1092 print
	''' without the "NOTE: " prefix.
	''' </summary>
	Public Sub PrintlongformData(ByVal e As Object)
		Dim findtax As String
		Dim X, I As Integer
		Dim ratio As Single, S As Double
		Dim tpstring As String
		findtax = " "
		If Val(CompSetup0.OprintLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
		If Val(CompSetup0.OprintBox0) = 1 Or exportboxs = 1 Then PrintlongformBoxs(e)
		PFontName = "Times New Roman"
		PFontSize = 16
		PFontBold = True
		PFontItalic = False
		PFontUnderline = False
		PForeColor = System.Drawing.Color.Black
		OrderStatus(findtax)
		X = TextWidth(e, Rub)
		Call PrintText(e, Rub, (Val(HEAD0(1).width0) + ((250 - X) / 2)), CInt(Val(HEAD0(1).height0)) + 5, True)
		' Q is handed to printOrderbody; a value of 0 afterwards means the body ran onto another
		' page.
		Q = 960
		printOrderbody(e, findtax, Q)
		If Q = 0 Then
			pageNum += 1
		ElseIf P = 1 Then
			PFontSize = 10
			PFontName = "Times New Roman"
			PFontBold = False
			PFontItalic = False
			pageNum = 0
			Exit Sub
		Else
			If printToT <> 6 Then
			Else
				PFontSize = 12
				I = 1005
				tpstring = "Ex-Tax Total"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				tpstring = "Tax Total"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invtaxtot0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				tpstring = "Total With Tax"
				Call PrintText(e, tpstring, 625, I, False)
				tpstring = Format(Val(IvTopRec0.invTotal0), "currency")
				Call PrintText(e, tpstring, 768, I, False)
				I += 19
				' Uses the same settled, part-paid or single-total choice as the small layout.
				If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
					If IvTopRec0.Stat0 = "P" Or IvTopRec0.Stat0 = "C" Then
						If IvTopRec0.Stat0 = "P" Then
							tpstring = "Filled Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						If IvTopRec0.Stat0 = "C" Then
							tpstring = "Credited Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.invTotal0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
						I += 27
						tpstring = "Outstanding Total "
						Call PrintText(e, tpstring, 625, I, False)
						tpstring = Format(0, "currency")
						Call PrintText(e, tpstring, 768, I, False)
					Else
						If IvTopRec0.Stat0 = "N" Then
							tpstring = "Filled Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						If IvTopRec0.Stat0 = "R" Then
							tpstring = "Credited Amount"
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.PartPaid0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
						I += 27
						If InStr("NR", IvTopRec0.Stat0) > 0 Then
							tpstring = "Outstanding Total "
							Call PrintText(e, tpstring, 625, I, False)
						Else
							tpstring = findtax + " Total "
							Call PrintText(e, tpstring, 625, I, False)
						End If
						tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
						Call PrintText(e, tpstring, 768, I, False)
					End If
				Else
					I += 27
					tpstring = findtax + " Total "
					Call PrintText(e, tpstring, 625, I, False)
					tpstring = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
					Call PrintText(e, tpstring, 768, I, False)
				End If
			End If
			PFontSize = 10
			I = 1005
			If CompSetup0.OPrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
				ratio = 140
				tpstring = Trim(AllSetup0.OrdSpareName0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(AllSetup0.OrdSpareName0)
				Call PrintText(e, tpstring, 15 + X, I, True)
				ratio = 140
				tpstring = Trim(IvTopRec0.spare10)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(IvTopRec0.spare10)
				Call PrintText(e, tpstring, 15 + X, I + 16, True)
			End If
			If CompSetup0.OPrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
				ratio = 140
				tpstring = Trim(AllSetup0.OrdCodeName0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(AllSetup0.OrdCodeName0)
				Call PrintText(e, tpstring, 170 + X, I, True)
				ratio = 140
				tpstring = Trim(IvTopRec0.code0)
				X = CInt((ratio - TextWidth(e, tpstring)) / 2)
				tpstring = Trim(IvTopRec0.code0)
				Call PrintText(e, tpstring, 170 + X, I + 16, True)
			End If
			PFontBold = True
			If IvTopRec0.Stat0 = "N" Then
				tpstring = "Goods  Ordered By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
				Call PrintText(e, tpstring, 30, 983, True)
			End If
			If IvTopRec0.Stat0 = "R" Then
				tpstring = "Goods  Returned By " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & "  :  Signature."
				Call PrintText(e, tpstring, 30, 983, True)
				PFontBold = False
			End If
			I = 1041
			PFontSize = 10
			TextLongprint(e, CompSetup0.ordnote10, 425, 18, I, 2, 12, 0)
			I = 1066
			PFontSize = 10
			TextLongprint(e, CompSetup0.ordnote20, 425, 18, I, 2, 12, 0)
			PFontBold = True
			I = 1092
			PFontSize = 10
			If InStr("N", IvTopRec0.Stat0) > 0 Then
				' Compares the same approximate day number against todaynumber to choose between
				' the overdue note and the not-filled note.
				S = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
				If IvTopRec0.md0 = "M" Then
					S += 30
				Else
					S += Val(IvTopRec0.IDay0)
				End If
				If todaynumber > S Then
					If IvTopRec0.Stat0 = "N" Then PrintText(e, CompSetup0.OrdOverDueNote0, 18, I, True)
				Else
					If IvTopRec0.Stat0 = "N" Then PrintText(e, CompSetup0.notfillNote0, 18, I, True)
				End If
			End If
			If IvTopRec0.Stat0 = "P" Then PrintText(e, CompSetup0.FilledNote0, 18, I, True)
			PFontBold = False
			pageNum = 0
			Exit Sub
		End If
		tpstring = "TOTAL ON NEXT PAGE"
		' The carry-over notice sits at 1090, inside the long layout's footer box.
		Call PrintText(e, tpstring, 470, 1090, True)
	End Sub
End Class
