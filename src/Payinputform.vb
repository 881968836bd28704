''' <summary>
''' Collects one payment or order entry for the current customer and category, and saves it in one
''' of two ways. okbut_Click writes it as a creditor record in credrec.led, while Paybut_Click
''' passes it to paytoledger, which writes it into the ledger file for the pay month. Each time the
''' form becomes visible, VisibleChanged resets the inputs from shared state such as catnum,
''' banknum, custrecnum, custrec0, tot and taxtot, so that state must be set before the form is
''' shown. Leave and key handlers on the bank, cheque, tax, personal and date boxes clean up and
''' cross-check values as the user moves through them. Both save buttons repeat the main checks,
''' store the description and BSB in the customer's bank record, and add the entry total to the
''' customer's balance in SNamedata.bw1 and in custaray0.
''' </summary>
Public Class Payinputform
    Dim crdch As Integer
    Dim oldAmount As Decimal
    Private Sub inputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Orders - " & bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs on every show and hide. After the Mono check, a hide exits at once. A show resets the
    ''' size and list positions, refreshes the labels from the current category, selects the bank,
    ''' loads the customer's bank details and sets today's invoice date, with amount and tax taken
    ''' from tot and taxtot.
    ''' </summary>
    Private Sub inputform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
        If Not Visible And Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
        If Me.Visible = False Then Exit Sub
        oldAmount = 0
        Me.Width = 645
        Me.Height = 576
        ' The bank list and the cheque help box sit at the same spot, 229/322, so they overlay
        ' each other; cqhbox_Enter hides the list before it shows the help.
        banklist.Left = 229
        banklist.Top = 322
        chHelpbox.Left = 229
        chHelpbox.Top = 322
        loaddate()
        TaxLabel.Text = " The default Tax percentage = " & AllSetup0.taxdefault0
        personlabel.Text = " The default Personal percentage = " & cat0(catnum).catper0
        okbut.Visible = True
        catbut.Visible = True
        PartPayLabel.Visible = False
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        catnumlabel.Text = Str(catnum)
        loadbanklist()
        ' Bank numbers run from 1 to 20, and list indices run from 0 to 19. For example, banknum 7
        ' selects index 6 and puts "7" in the box. Any other banknum, including 0, falls back to
        ' bank 1.
        If banknum > 0 And banknum < 21 Then
            banklistindex = banknum - 1
            bankbox.Text = Trim(Str(banknum))
        Else
            banknum = 1
            banklistindex = 0
            bankbox.Text = "1"
        End If
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True
        namebox.Text = Trim(custrec0.name0)
        ' Only customer numbers above 1 read a stored bank record from SNamebank.bw1. For 0 or 1
        ' the description box is cleared and each custbank0 text field is set to a single space.
        If custrecnum > 1 Then
            loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
            desbox.Text = Trim(custbank0.description0)
        Else
            desbox.Text = ""
            custbank0.description0 = " "
            custbank0.BsbCard0 = " "
            custbank0.CustBankActName0 = " "
            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
        End If
        bsbLabel.Visible = False
        BSBBox.Visible = False
        BSBBox.Text = " "
        invbox.Text = ""
        cqhbox.Text = ""
        invdaybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        invmonthbox.Text = datemonth0
        invyearbox.Text = dateyear0
        amtbox.Text = Format(tot, "0.00")
        taxbox.Text = Format(taxtot, "0.00")
        ' A category with a nonzero personal percentage puts "c" in the personal box, so that
        ' leaving the box computes the amount; otherwise the box starts at 0.
        If (Val(cat0(catnum).catper0) <> 0) Then
            personbox.Text = "c"
        Else
            personbox.Text = "0"
        End If
        ' The pay date boxes keep their text between showings. They are refilled from dateday0,
        ' datemonth0 and dateyear0 only when they are blank or zero, and any part that differs
        ' from today turns yellow as a warning.
        If Val(daybox.Text) = 0 Then daybox.Text = dateday0
        If (Val(daybox.Text) <> Microsoft.VisualBasic.DateAndTime.Day(Now)) Then
            daybox.BackColor = Color.Yellow
        Else
            daybox.BackColor = Color.White
        End If

        If Val(MonthBox.Text) = 0 Then MonthBox.Text = datemonth0
        If (Val(MonthBox.Text) <> Microsoft.VisualBasic.DateAndTime.Month(Now)) Then
            MonthBox.BackColor = Color.Yellow
        Else
            MonthBox.BackColor = Color.White
        End If

        If Val(YearBox.Text) = 0 Then YearBox.Text = dateyear0
        If (Val(YearBox.Text) <> Microsoft.VisualBasic.DateAndTime.Year(Now)) Then
            YearBox.BackColor = Color.Yellow
        Else
            YearBox.BackColor = Color.White
        End If
        desbox.Focus()
    End Sub
    ''' <summary>
    ''' Reads the 20 bank records from bank.fil and rebuilds the list so that item index I-1 holds
    ''' bank I. Str puts a space before positive numbers, so Right("0" &amp; Str(I), 2) gives a
    ''' space and a digit below ten (bank 5 gives " 5") and both digits from 10 up (bank 12 gives
    ''' "12"). Banks with a nonzero reconlock0 get a "(locked)" suffix and a salmon background; the
    ''' others are light yellow.
    ''' </summary>
    Sub loadbanklist()
        banklist.Items.Clear()
        LOADFile("bank.fil", 20, 8, bkln)
        For I = 1 To 20
            If Val(bank0(I).reconlock0) <> 0 Then
                With banklist.Items.Add(Strings.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ")
                    .BackColor = Color.LightSalmon
                End With
            Else
                With banklist.Items.Add(Strings.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0))
                    .BackColor = Color.LightYellow
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaves catnum at 0 and hides the form. The hide runs VisibleChanged, which turns a modal
    ''' showing with no result into Cancel.
    ''' </summary>
    Private Sub exitinbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitinbut.Click
        desbox.Enabled = True
        desbox.Focus()
        catnum = 0
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Remembers the category before opening catsuppform. If the dialog returns with catnum 0, the
    ''' earlier category is restored and catexit is reset, so a cancelled pick keeps the old
    ''' category. The labels are then rebuilt the same way as on showing.
    ''' </summary>
    Private Sub catbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catbut.Click
        Dim Ox As Integer
        Ox = catnum
        catsuppform.ShowDialog()
        Me.Visible = True
        Me.BringToFront()
        If catnum = 0 Then
            catnum = Ox
            catexit = 0
        End If
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        catnumlabel.Text = Str(catnum)
        TaxLabel.Text = " The default Tax percentage = " & AllSetup0.taxdefault0
        personlabel.Text = " The default Personal percentage = " & cat0(catnum).catper0
        desbox.Focus()
    End Sub
    Private Sub bankbox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bankbox.Enter
        banklist.Visible = True
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exitinbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Shared key handler for the entry boxes; cqhbox has its own. Enter or Down moves to the next
    ''' tab stop and Up to the previous one, and each suppresses the key so the box never receives
    ''' it. Focus in any box other than bankbox hides the bank list.
    ''' </summary>
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles desbox.KeyDown, invbox.KeyDown, bankbox.KeyDown, invdaybox.KeyDown, namebox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, MonthBox.KeyDown, YearBox.KeyDown, personbox.KeyDown, daybox.KeyDown, invyearbox.KeyDown, invmonthbox.KeyDown, BSBBox.KeyDown
        If sender.name <> "bankbox" Then
            banklist.Visible = False
        End If
        ' F12 in the bank box moves focus into the list so a bank can be picked from it.
        If sender.name = "bankbox" And e.KeyData = Keys.F12 Then
            e.SuppressKeyPress = True
            banklist.Focus()
        End If
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A blank, zero or out-of-range day (outside 1 to 31) becomes today's day, and the result is
    ''' padded to two digits: "7" becomes "07", and "45" becomes today's day. The box turns yellow
    ''' when the day is not today. The month and year boxes below follow the same pattern.
    ''' </summary>
    Private Sub daybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daybox.Leave
        If Val(daybox.Text) = 0 Then daybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then daybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        daybox.Text = Format(Val(daybox.Text), "#00")
        If (Val(daybox.Text) <> Microsoft.VisualBasic.DateAndTime.Day(Now)) Then
            daybox.BackColor = Color.Yellow
        Else
            daybox.BackColor = Color.White
        End If
    End Sub
    Private Sub MonthBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthBox.Leave
        If Val(MonthBox.Text) = 0 Then MonthBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Month(Now), "#00")
        If Val(MonthBox.Text) < 1 Or Val(MonthBox.Text) > 12 Then MonthBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Month(Now), "#00")
        MonthBox.Text = Format(Val(MonthBox.Text), "#00")
        If (Val(MonthBox.Text) <> Microsoft.VisualBasic.DateAndTime.Month(Now)) Then
            MonthBox.BackColor = Color.Yellow
        Else
            MonthBox.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Any year below 1900 is replaced by the current year and not expanded, so a two-digit entry
    ''' such as 99 becomes this year.
    ''' </summary>
    Private Sub YearBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearBox.Leave
        If Val(YearBox.Text) = 0 Then YearBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Year(Now), "#0000")
        If Val(YearBox.Text) < 1900 Then YearBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Year(Now), "#0000")
        YearBox.Text = Format(Val(YearBox.Text), "#0000")
        If (Val(YearBox.Text) <> Microsoft.VisualBasic.DateAndTime.Year(Now)) Then
            YearBox.BackColor = Color.Yellow
        Else
            YearBox.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' For categories below 101, chknum is refreshed from the last cheque stored for the bank
    ''' number typed in bankbox. From 101 up, the earlier chknum stays. The help shows S as that
    ''' number and N as one more: a last cheque of 1040 gives S = 1040 and N = 1041.
    ''' </summary>
    Private Sub cqhbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Enter
        banklist.Visible = False
        If catnum < 101 Then
            chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        End If
        chHelpbox.Visible = True
        chHelpbox.Text = "   Blank = Cash" & Chr(13) _
               & "   S = Same = " & Val(chknum) & Chr(13) _
               & "   N = Next = " & Str(Val(chknum) + 1) & Chr(13) _
               & "   + = Plus 1 " & Chr(13) _
               & "    - = Less 1 " & Chr(13) _
               & "   C = Creit Card" & Chr(13) _
               & "   E = Eftpos     " & Chr(13) _
               & "   D = Direct Deposit"
    End Sub
    ''' <summary>
    ''' Expands the payment shortcuts on leave: blank becomes Cash, C becomes Card, D becomes
    ''' DDeposit and E becomes EFTPOS. A nonzero numeric value is taken as a cheque number and saved
    ''' to bank.fil as the bank's last cheque, so the next N continues from it. With On Error Resume
    ''' Next, a runtime error in any step is skipped and the next statement runs.
    ''' </summary>
    Private Sub cqhbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Leave
        On Error Resume Next
        helpbox.Text = ""
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "Cash"
        If UCase(Trim(cqhbox.Text)) = "C" Then cqhbox.Text = "Card"
        If UCase(Trim(cqhbox.Text)) = "D" Then cqhbox.Text = "DDeposit"
        If UCase(Trim(cqhbox.Text)) = "E" Then cqhbox.Text = "EFTPOS"
        If Val(cqhbox.Text) <> 0 Then
            bank0(Val(bankbox.Text)).banklastchq0 = Trim(Str(Val(cqhbox.Text)))
            saveone("bank.fil", 20, Val(bankbox.Text), 8, bkln)
        End If
        ' For a direct deposit, the BSB box appears filled with the BsbCard0 value read for the
        ' customer from SNamebank.bw1, and focus moves to it. Any other method hides the box and
        ' sets it to a single space.
        If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
            bsbLabel.Visible = True
            BSBBox.Visible = True
            loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
            BSBBox.Text = Trim(custbank0.BsbCard0)
            BSBBox.Focus()
        Else
            bsbLabel.Visible = False
            BSBBox.Visible = False
            BSBBox.Text = " "
        End If
        chHelpbox.Visible = False
    End Sub
    Private Sub cqhbox_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown
        If e.KeyData = Keys.Enter Then
            ' The BSB box is made visible before SelectNextControl runs, because hidden controls
            ' cannot be selected; this lets Enter or Down move straight into it. The "D" is
            ' expanded to DDeposit later, in cqhbox_Leave.
            If UCase(Trim(cqhbox.Text)) = "D" Then
                bsbLabel.Visible = True
                BSBBox.Visible = True
            End If
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.Down Then
            If UCase(Trim(cqhbox.Text)) = "D" Then
                bsbLabel.Visible = True
                BSBBox.Visible = True
            End If
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' N or the keypad decimal key replaces the text with chknum + 1 for categories below 101;
        ' otherwise the box is cleared and a beep sounds. S or F4 below copies chknum unchanged.
        If e.KeyCode = Keys.N Or e.KeyCode = Keys.Decimal Then
            e.SuppressKeyPress = True
            If catnum < 101 Then
                cqhbox.Text = Trim(Str(Val(chknum) + 1))
            Else
                cqhbox.Text = ""
                Beep()
            End If
            Exit Sub
        End If
        If e.KeyCode = Keys.S Or e.KeyCode = Keys.F4 Then
            e.SuppressKeyPress = True
            cqhbox.Text = chknum
            Exit Sub
        End If
        ' Minus lowers the typed cheque number by one and beeps without change at zero or on
        ' non-numeric text. Plus raises it by one: "1040" becomes "1041", and text such as "Cash"
        ' becomes "1" because Val reads it as 0.
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True
            If Val(cqhbox.Text) = 0 Then
                Beep()
                Exit Sub
            End If
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1))
            Exit Sub
        End If
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            e.SuppressKeyPress = True
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1))
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A comma or dollar sign brings up a message and sends focus back, but the rest of the handler
    ''' still runs.
    ''' </summary>
    Private Sub amtbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles amtbox.Leave
        On Error Resume Next
        If InStr(amtbox.Text, ",", CompareMethod.Binary) > 0 Or InStr(amtbox.Text, "$", CompareMethod.Binary) > 0 Then
            Beep()
            MsgBox("Do not use a [ , ] or [ " & "$" & " ] in the numbers ", MsgBoxStyle.Exclamation, "TYPING ERROR")
            amtbox.Focus()
        End If
        ' When CredNew is 4 and the amount differs from the total stored in rec0(recnum), tax and
        ' personal are rescaled to keep their old ratio to the total. For example, an old total of
        ' 110 with tax 10 gives a divisor of 11, so a new amount of 220 gives tax 20.00. Each part
        ' is recomputed only when its stored value is nonzero, which also keeps the division
        ' defined.
        If CredNew = 4 Then
            If Val(amtbox.Text) <> Val(rec0(recnum).RecTot0) Then
                If Val(rec0(recnum).tax0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = CDec(Val(rec0(recnum).RecTot0) / Val(rec0(recnum).tax0))
                    taxbox.Text = Format(tot / temprub, "0.00")
                End If
                If Val(rec0(recnum).RecPer0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = CDec(Val(rec0(recnum).RecTot0) / Val(rec0(recnum).RecPer0))
                    personbox.Text = Format(tot / temprub, "0.00")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Typing C computes the tax contained in a tax-inclusive amount at the default rate: amount /
    ''' (100 + rate) × rate. For example, 110 at 10 gives 110 / 110 × 10 = 10.00. A zero amount
    ''' shows a message instead.
    ''' </summary>
    Private Sub taxbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxbox.KeyUp
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Repeats the C calculation on leave, for the case where KeyUp did not already convert it.
    ''' </summary>
    Private Sub taxbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Leave
        If UCase(Trim(taxbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
        ' When the tax differs from the default-rate figure rounded to cents, the category label
        ' is checked for BAS codes. G10 or G11 without G13 or G14 gives a warning, and so does "G1
        ' " without G3 or G4; the trailing space keeps G10 and the like from matching. These are
        ' warnings only, and the value is kept.
        If Val(taxbox.Text) <> Val(Format((Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0)), "0.00")) Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G13") = 0 And InStr(catnamelabel.Text, "G14") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G14 or G13")
                End If
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 Then
                If InStr(catnamelabel.Text, "G3") = 0 And InStr(catnamelabel.Text, "G4") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G4 or G3")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' C computes the personal share as amount × catper0 / 100, for example 200 at 25 gives 50.00.
    ''' The percentage passes through the shared I.
    ''' </summary>
    Private Sub personbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles personbox.KeyUp
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
    End Sub
    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Leave
        If UCase(Trim(personbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If
        ' A nonzero personal amount is checked against the category codes. G10 or G11 without G15
        ' warns, and "G1 " without "G7 " warns. Both are messages only.
        If Val(personbox.Text) <> 0 Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
                End If
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered seperatley with No BAS Codes -OR- Have a G7 code")
            End If
        End If
    End Sub
    Private Sub bankbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bankbox.MouseClick
        banklist.Visible = True
    End Sub
    ''' <summary>
    ''' Focus on any of these boxes shows the box's Tag text in helpbox and hides the bank list.
    ''' </summary>
    Private Sub desboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles invbox.Enter, invyearbox.Enter, invdaybox.Enter, invmonthbox.Enter, daybox.Enter, MonthBox.Enter, YearBox.Enter, amtbox.Enter, taxbox.Enter, personbox.Enter, BSBBox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub
    Private Sub desbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.MouseEnter, invyearbox.MouseEnter, invdaybox.MouseEnter, invmonthbox.MouseEnter, daybox.MouseEnter, MonthBox.MouseEnter, YearBox.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, amtbox.MouseEnter, taxbox.MouseEnter, personbox.MouseEnter, BSBBox.MouseEnter, namebox.MouseEnter, desbox.MouseEnter, invbox.MouseEnter, bankbox.MouseEnter, Label17.MouseEnter, Label13.MouseEnter, Label14.MouseEnter, Label15.MouseEnter, Label12.MouseEnter, Label10.MouseEnter, Label8.MouseEnter, Label7.MouseEnter, Label19.MouseEnter, Label18.MouseEnter, Label20.MouseEnter, Label1.MouseEnter, banklabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Keeps the list selection and banknum in step with a valid number as it is typed: "7" selects
    ''' index 6 and scrolls it into view. Values outside 1 to 20, blank included, leave both
    ''' unchanged.
    ''' </summary>
    Private Sub bankbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bankbox.KeyUp
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then Exit Sub
        banklistindex = Val(bankbox.Text) - 1
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True
        banklist.EnsureVisible(banklistindex)
        banknum = Val(bankbox.Text)
    End Sub
    ''' <summary>
    ''' Leaving with a value outside 1 to 20 (blank counts as 0) clears the box, beeps and pulls
    ''' focus back.
    ''' </summary>
    Private Sub bankbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Leave
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = ""
            Beep()
            bankbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the box when its first two characters read above 20 or its trimmed text is longer
    ''' than two characters. "25" fails the first test; "015" passes it, since "01" is 1, but fails
    ''' on length.
    ''' </summary>
    Private Sub bankbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.TextChanged
        If Val(Mid(bankbox.Text, 1, 2)) > 20 Then
            bankbox.Text = ""
            Beep()
        End If
        If Len(Trim(bankbox.Text)) > 2 Then
            bankbox.Text = ""
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' While mainpanel is enabled, Tab returns focus to bankbox, and Enter copies the first two
    ''' characters of the focused item into bankbox. That gives " 5" or "12", and Val reads either
    ''' one.
    ''' </summary>
    Private Sub banklist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles banklist.KeyDown
        Dim Counter As Integer
        Dim FoundIndex As Integer
        If e.KeyData = Keys.Tab And mainpanel.Enabled = True Then e.SuppressKeyPress = True : bankbox.Focus() : Exit Sub
        If e.KeyData = Keys.Enter Then
            If mainpanel.Enabled = True Then
                bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
                bankbox.Focus()
            End If
            Exit Sub
        End If
        ' Space clears the type-ahead buffer keysfind and the help text.
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""

        ' Only the top-row digit keys extend the search; for those keys, Chr(KeyData) gives the
        ' digit because their key codes equal the character codes.
        If e.KeyValue < Asc("0") Or e.KeyValue > Asc("9") Then Exit Sub
        keysfind = keysfind & Chr(e.KeyData)
        Counter = 0
Rewind:
        helpbox.Text = keysfind
        banklist.BeginUpdate()
        H = -1
        ' Finds the first item whose trimmed text starts with the buffer. Typing 1 and then 2
        ' builds "12", which matches "12 - ..." instead of bank 1.
        For I = H + 1 To banklist.Items.Count - 1
            If Strings.Left(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then H = I : FoundIndex = I : Exit For
        Next I
        Application.DoEvents()
        banklist.Items(FoundIndex).Focused = True
        banklist.Items(FoundIndex).Selected = True
        banklist.EndUpdate()
        banklist.Focus()
        banklist.EnsureVisible(FoundIndex)
        ' If nothing matched on the first pass, the buffer restarts with only this key, a beep
        ' sounds and the search jumps back to Rewind; Counter limits this to a single retry.
        If H = -1 And Counter = 0 Then keysfind = Chr(e.KeyData) : Counter = 1 : Beep() : GoTo Rewind
    End Sub
    ''' <summary>
    ''' Checks, in order, for a nonzero amount, no unconverted C in the tax or personal box, and a
    ''' bank number. A failed check shows a message, focuses that box and saves nothing; a bank
    ''' outside 1 to 20 then becomes 1.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        On Error Resume Next
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then bankbox.Text = "1"
        desbox.Enabled = True
        desbox.Focus()
        ' The description and BSB are written to the customer's bank record in SNamebank.bw1, only
        ' for custrecnum above 1. This happens before the creditor record is stored, so they stay
        ' saved even if that store is later abandoned.
        If Trim(desbox.Text) <> "" Then
            If custrecnum > 1 Then
                custbank0.description0 = Trim(desbox.Text) & " "
                saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
            End If
        End If
        If Trim(BSBBox.Text) <> "" And custrecnum > 1 Then
            custbank0.BsbCard0 = Trim(BSBBox.Text) & " "
            saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
        End If
        ' Fields are fixed-width. The invoice is uppercased and cut or padded to 12 characters,
        ' and the order (Pre & InvNumber) to 12. The description gets an upper first letter and
        ' lower rest in 30 characters, so "ACME PARTS" becomes "Acme parts" plus 20 spaces. The
        ' cheque field is 10 characters.
        temprec0.recnum0 = " "
        temprec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
        temprec0.day0 = Trim(Format(Val(invdaybox.Text), "#00"))
        temprec0.mon0 = Trim(Format(Val(invmonthbox.Text), "#00"))
        temprec0.year0 = Trim(Format(Val(invyearbox.Text), "#0000"))
        temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        temprec0.order0 = Mid(Pre & InvNumber & Space(12), 1, 12)
        temprec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        temprec0.nam0 = BCaseF(LCase(namebox.Text)) & " "
        temprec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "Cash"
        temprec0.chk0 = Mid(cqhbox.Text & Space(10), 1, 10)
        ' When IvTopRec0.Stat0 is "N" the amounts are stored as entered; otherwise they are
        ' negated. A total of 110 becomes "00000110.00" or "-00000110.00", and tax has two fewer
        ' leading digits.
        If IvTopRec0.Stat0 = "N" Then
            temprec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
            temprec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
            temprec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        Else
            temprec0.RecTot0 = Trim(Format(-Val(amtbox.Text), "#00000000.00"))
            temprec0.RecPer0 = Trim(Format(-Val(personbox.Text), "#00000000.00"))
            temprec0.tax0 = Trim(Format(-Val(taxbox.Text), "#000000.00"))
        End If
        temprec0.deposit0 = "00000000"
        temprec0.remit0 = "0000-000"
        temprec0.SupPay0 = custrec0.ActToPay0
        temprec0.locktag0 = "0"
        ' crdate0 is the four-digit year followed by the two-digit month, so it sorts by period as
        ' text.
        temprec0.crdate0 = temprec0.year0 & temprec0.mon0
        temprec0.repeat0 = "0"
        temprec0.supplier0 = Trim(Str(custrecnum)) & " "
        temprec0.ArayRecNum0 = " "
        temprec0.supplink0 = custrec0.LINK0
        temprec0.AutoDDuct0 = "0"
        temprec0.spare0 = " "
        lastrecin = Trim(cat0(catnum).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
quicksortch:
        ' FindEmptycredRec searches credrec.led starting from recENDI and sets recnum. If H comes
        ' back above 5000, a message shows and nothing is written to credrec.led.
        H = recENDI
        FindEmptycredRec("credrec.led", H, recnum, cRCln)
        If H > 5000 Then MsgBox("Creditors Record File is FULL 5000 only") : Exit Sub
        temprec0.recnum0 = Trim(Str(recnum))
        temprec0.locktag0 = "0"
        saveone("credrec.led", 0, recnum, 9, cRCln)
        ' After saving, the customer record is reloaded, the entry total is added to pointBAL0 (14
        ' characters with cents) and saved. The result is copied into custaray0 so the in-memory
        ' array matches the file. Negated totals lower the balance.
        custrecnum = Val(temprec0.supplier0)
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(temprec0.RecTot0), "#0000000000.00")
        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs the same four checks, bank default and description/BSB save as okbut_Click. It then
    ''' clamps the pay date: a day outside 1 to 31, a month outside 1 to 12 or a year below 1900
    ''' becomes today's.
    ''' </summary>
    Private Sub Paybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paybut.Click
        On Error Resume Next
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then bankbox.Text = "1"
        desbox.Enabled = True
        desbox.Focus()
        If Trim(desbox.Text) <> "" Then
            If custrecnum > 1 Then
                custbank0.description0 = Trim(desbox.Text) & " "
                saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
            End If
        End If
        If Trim(BSBBox.Text) <> "" And custrecnum > 1 Then
            custbank0.BsbCard0 = Trim(BSBBox.Text) & " "
            saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
        End If
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then daybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        If Val(MonthBox.Text) < 1 Or Val(MonthBox.Text) > 12 Then MonthBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Month(Now), "#00")
        If Val(YearBox.Text) < 1900 Then YearBox.Text = Format(Microsoft.VisualBasic.DateAndTime.Year(Now), "#0000")
        ' A year more than one away from the current year needs confirmation. Any answer but Yes
        ' sends focus back to the month.
        If Math.Abs(Val(YearBox.Text) - Microsoft.VisualBasic.DateAndTime.Year(Now)) > 1 Then
            H = MsgBox("IS THIS THE MONTH YOU WISH TO SAVE TO " & Format(Val(MonthBox.Text), "#00") & "-" & Format(Val(YearBox.Text), "#0000"), MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If H <> MsgBoxResult.Yes Then MonthBox.Focus() : Exit Sub
        End If
        desbox.Enabled = True
        desbox.Focus()
        ' Posts with the clamped pay date and the BSB text. The form hides only after posting; a
        ' refused year confirmation returns earlier and leaves it open.
        paytoledger(Val(daybox.Text), Val(MonthBox.Text), Val(YearBox.Text), BSBBox.Text)
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Fills LEDrec0 with the same fixed-width fields and signed amounts as the creditor record in
    ''' okbut_Click. It picks the ledger file from the pay month and year, stores the record in an
    ''' empty slot and then adds the total to the customer balance as okbut_Click does.
    ''' </summary>
    Sub paytoledger(ByVal daynum As Integer, ByVal monnum As Integer, ByVal yearnum As Integer, ByVal bsbstr As String)
        On Error Resume Next
        ' The file name is the two-digit month, then datedash0, then the four-digit year and
        ' ".led", so each pay month has its own ledger file.
        filedate0 = Trim(Format(monnum, "#00")) & datedash0 & Trim(Format(yearnum, "#0000"))
        LEDrec0.day0 = Trim(Format(daynum, "#00"))
        LEDrec0.mon0 = Trim(Format(monnum, "#00"))
        LEDrec0.year0 = Trim(Format(yearnum, "#0000"))
        LEDrec0.nam0 = BCaseF(LCase(namebox.Text)) & " "
        LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
        LEDrec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        LEDrec0.order0 = Mid(Pre & InvNumber & Space(12), 1, 12)
        LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "Cash"
        LEDrec0.chk0 = Mid(cqhbox.Text & Space(10), 1, 10)
        If IvTopRec0.Stat0 = "N" Then
            LEDrec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
            LEDrec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
            LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        Else
            LEDrec0.RecTot0 = Trim(Format(-Val(amtbox.Text), "#00000000.00"))
            LEDrec0.tax0 = Trim(Format(-Val(taxbox.Text), "#000000.00"))
            LEDrec0.RecPer0 = Trim(Format(-Val(personbox.Text), "#00000000.00"))
        End If
        ' remit0 links the entry to the customer. Str puts a space before the number, so customer
        ' 42 gives "S 42 ". branchdep0 carries the BSB text.
        LEDrec0.remit0 = Trim("S" & Str(custrecnum)) & " "
        LEDrec0.deposit0 = "00000000"
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = LEDrec0.year0 & LEDrec0.mon0
        LEDrec0.bankname0 = " "
        LEDrec0.branchdep0 = bsbstr & " "
        LEDrec0.accountdep0 = " "
        LEDrec0.locktag0 = "0"
        LEDrec0.araynum0 = " "
        ' FindEmptyLedRec sets ledrecnum, and that number is written into the record itself before
        ' the record is saved under it.
        FindEmptyLedRec(filedate0 & ".led", 0, ledrecnum, lRCln)
        LEDrec0.recnum0 = Trim(Str(ledrecnum))
        saveone(filedate0 & ".led", H, ledrecnum, 15, lRCln)
        loadone("SNamedata.bw1", 0, custrecnum, 10, custln)
        custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(LEDrec0.RecTot0), "#0000000000.00")
        saveone("SNamedata.bw1", 0, custrecnum, 10, custln)
        custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
    End Sub

    ''' <summary>
    ''' A click copies the number part of the focused item into bankbox, as Enter does.
    ''' </summary>
    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        If mainpanel.Enabled = True Then bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
    End Sub

    ''' <summary>
    ''' Escape acts like the close button, and F1 opens the help page.
    ''' </summary>
    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Enlarges the height to 708 from the 576 set on each showing; the width stays 645.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Me.Height = 708
        Me.Width = 645
    End Sub

    ''' <summary>
    ''' Focus goes back to the bank box whenever the list loses it.
    ''' </summary>
    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave
        bankbox.Focus()
    End Sub
    ''' <summary>
    ''' Shows the same cheque help as cqhbox_Enter on hover, but without hiding the bank list.
    ''' </summary>
    Private Sub cqhbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseEnter
        If catnum < 101 Then
            chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        End If
        chHelpbox.Visible = True
        chHelpbox.Text = "   Blank = Cash" & Chr(13) _
               & "   S = Same = " & Val(chknum) & Chr(13) _
               & "   N = Next = " & Str(Val(chknum) + 1) & Chr(13) _
               & "   + = Plus 1 " & Chr(13) _
               & "    - = Less 1 " & Chr(13) _
               & "   C = Credit Card" & Chr(13) _
               & "   E = Eftpos     " & Chr(13) _
               & "   D = Direct Deposit"
    End Sub
    Private Sub cqhbox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseLeave
        ' Hides the help only when the cheque box is not focused; when it is focused, cqhbox_Leave
        ' hides it.
        If cqhbox.Focused = False Then chHelpbox.Visible = False
    End Sub

    Private Sub exitinbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.MouseEnter, catbut.MouseEnter, okbut.MouseEnter, Paybut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub catnumlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnamelabel.Click, catnumlabel.Click
        ' Clicking the category labels opens the category picker, but only while catbut is
        ' visible.
        If catbut.Visible = True Then catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("orfill.htm")
    End Sub
    ''' <summary>
    ''' The invoice date boxes use the same clamps as the pay date boxes but get no yellow
    ''' highlight.
    ''' </summary>
    Private Sub invdaybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invdaybox.Leave
        If Val(invdaybox.Text) = 0 Then invdaybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        If Val(invdaybox.Text) < 1 Or Val(invdaybox.Text) > 31 Then invdaybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        invdaybox.Text = Format(Val(invdaybox.Text), "#00")

    End Sub
    Private Sub invmonthbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invmonthbox.Leave
        If Val(invmonthbox.Text) = 0 Then invmonthbox.Text = Format(Microsoft.VisualBasic.DateAndTime.Month(Now), "#00")
        If Val(invmonthbox.Text) < 1 Or Val(invmonthbox.Text) > 12 Then invmonthbox.Text = Format(Microsoft.VisualBasic.DateAndTime.Month(Now), "#00")
        invmonthbox.Text = Format(Val(invmonthbox.Text), "#00")

    End Sub
    Private Sub invyearbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles invyearbox.Leave
        If Val(invyearbox.Text) = 0 Then invyearbox.Text = Format(Microsoft.VisualBasic.DateAndTime.Year(Now), "#0000")
        If Val(invyearbox.Text) < 1900 Then invyearbox.Text = Format(Microsoft.VisualBasic.DateAndTime.Year(Now), "#0000")
        invyearbox.Text = Format(Val(invyearbox.Text), "#0000")

    End Sub

    Private Sub okbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub

    Private Sub BSBBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSBBox.Leave
        ' For a direct deposit, a BSB box left blank is refilled from the customer's stored value.
        If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
            bsbLabel.Visible = True
            BSBBox.Visible = True
            If Trim(BSBBox.Text) = "" Then
                loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
                BSBBox.Text = Trim(custbank0.BsbCard0)

            End If
        End If

    End Sub
    Private Sub exitinbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitinbut.Enter, catbut.Enter, Paybut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub desbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Leave
        ' The description is trimmed, lowercased and passed through BCaseF on leave.
        desbox.Text = BCaseF(LCase(Trim(desbox.Text)))
    End Sub

    Private Sub namebox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namebox.Enter
        banklist.Visible = False
        ' The name box is handed to custInputForm.C1Spell1.CheckTyping on entry; desbox_Enter does
        ' the same for the description.
        custInputForm.C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub desbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Enter
        banklist.Visible = False
        custInputForm.C1Spell1.CheckTyping(desbox)
    End Sub

End Class
