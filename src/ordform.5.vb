' Loads, shows and saves the order program's settings, and switches between its main, totals and
' two setup panels. loadsetups reads three settings files into the shared records CompSetup0,
' pinSetup0 and AllSetup0 and copies them onto the setup controls. savesetups writes the controls
' back into the same records and files. Each panel button first saves if a setup panel is showing,
' then makes its own panel the only visible one. The setup buttons can ask for a pin through
' PasswordForm first. The remaining handlers put each control's Tag into helpbox on hover, start
' helper programs, and step the order prefix back through the digits and letters.
Partial Public Class ordform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the files into the controls and also writes them back. The per-computer order file and
    ''' AllSetup.fil are saved again at the end, so defaults filled in here (prefix, book size,
    ''' field captions) are stored even if savesetups never runs. Call it before showing a setup
    ''' panel so the controls match the files.
    ''' </summary>
    Public Sub loadsetups()
        Dim SetFileNum As Integer
        Dim SetSize As Integer
        ' From here on any runtime error skips to the next statement. A failed load leaves the
        ' earlier values in CompSetup0, and the method carries on with them.
        On Error Resume Next
        Dim setInfo As New System.IO.FileInfo(NetPath & "OrdSetup" & computer & ".fil")
        If setInfo.Exists = False Then
            MsgBox("Starting new settings file please check Setups", MsgBoxStyle.OkOnly Or MsgBoxStyle.SystemModal)
            ' SetFileNum and SetSize are set back to 0 and 1 before every loadone or saveone call
            ' in this file, so no call depends on what an earlier call left in them.
            SetFileNum = 0
            SetSize = 1
            ' With no per-computer file, the common OrdSetup.fil is read and then written under
            ' the per-computer name, giving the load below a file to read.
            loadone("OrdSetup.fil", SetFileNum, SetSize, 7, compsetupln)
            'Replace ordSetup.fil as can not find user setup
            SetFileNum = 0
            SetSize = 1
            saveone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
            setInfo = Nothing
        End If

        SetFileNum = 0
        SetSize = 1
        loadone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
        ' Reset Prefix next & current inv nos to prevent blanks and all A
        If Trim$(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then
            CompSetup0.ordprelist0 = CompSetup0.ordprefix0
        End If
        ' Catches the case where ordprefix0 was blank as well. After this step both fields hold
        ' "A" instead of nothing.
        If Trim$(CompSetup0.ordprelist0) = "" OrElse Asc(CompSetup0.ordprelist0) = 0 Then
            CompSetup0.ordprelist0 = "A"
            CompSetup0.ordprefix0 = "A"
        End If
        ' After upper-casing, only character codes 48 to 90 pass: '0'-'9', 'A'-'Z' and the
        ' punctuation between them. Anything else only shows a warning with the code; the value
        ' itself is not changed.
        If Asc(UCase$(CompSetup0.ordprefix0)) < 48 Or Asc(UCase$(CompSetup0.ordprefix0)) > 90 Then
            MsgBox("Setup Data Not found Please Check Setups " & Asc(UCase$(CompSetup0.ordprefix0)), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal)
        End If

        ' Flags are stored as text. Val gives 1 only for a numeric 1 such as "1" or " 1". Blank or
        ' any other value leaves the box unticked.
        If Val(CompSetup0.Oautotax0) = 1 Then
            AutoTaxRateCk.Checked = True
        Else
            AutoTaxRateCk.Checked = False
        End If
        If Val(CompSetup0.Oround0) = 1 Then
            FiveCentCk.Checked = True
        Else
            FiveCentCk.Checked = False
        End If

        If Val(CompSetup0.OCalc4Dec0) = 1 Then
            FourDecCk.Checked = True
            ' CF is the shared number format. "0.00##" shows two to four decimals, so 1.5 gives
            ' 1.50 and 1.23456 gives 1.2346. "0.00" always shows two.
            CF = "0.00##"
        Else
            FourDecCk.Checked = False
            CF = "0.00"
        End If

        If Val(CompSetup0.OPrintSpare0) = 1 Then
            SpareOnInvCk.Checked = True
        Else
            SpareOnInvCk.Checked = False
        End If

        If Val(CompSetup0.OPrintCode0) = 1 Then
            CodeOnInvCk.Checked = True
        Else
            CodeOnInvCk.Checked = False
        End If

        ' The note texts are trimmed because savesetups adds a trailing space to each one.
        noteBox1.Text = Trim$(CompSetup0.ordnote10)
        noteBox2.Text = Trim$(CompSetup0.ordnote20)
        notpaidBox.Text = Trim$(CompSetup0.notFillNote0)
        PaidBox.Text = Trim$(CompSetup0.FilledNote0)
        OverdueBox.Text = Trim$(CompSetup0.OrdOverDueNote0)

        If Val(CompSetup0.OprintLhead0) = 1 Then
            LHeadChk.Checked = True
        Else
            LHeadChk.Checked = False
        End If
        If Val(CompSetup0.OprintBox0) = 1 Then
            boxsChk.Checked = True
        Else
            boxsChk.Checked = False
        End If
        If Val(CompSetup0.OblueBox0) = 1 Then
            BlueChk.Checked = True
        Else
            BlueChk.Checked = False
        End If

        If Val(CompSetup0.OPrintTaxPrice0) = 1 Then
            taxpriceCk.Checked = True
        Else
            taxpriceCk.Checked = False
        End If

        If Val(CompSetup0.OprintExTax0) = 1 Then
            ExtaxTotCk.Checked = True
        Else
            ExtaxTotCk.Checked = False
        End If
        If Val(CompSetup0.OprintNoPart0) = 1 Then
            NoPartCk.Checked = True
        Else
            NoPartCk.Checked = False
        End If
        If Val(CompSetup0.OColumnPart0) = 1 Then
            IndentCk.Checked = True
        Else
            IndentCk.Checked = False
        End If
        ' NoPartCk overrides IndentCk. When NoPartCk is on, indent is forced off and locked
        ' whatever OColumnPart0 held, the same rule NoPartCk_CheckedChanged keeps.
        If NoPartCk.Checked Then
            IndentCk.Checked = False
            IndentCk.Enabled = False
        Else
            IndentCk.Enabled = True
        End If

        If Val(CompSetup0.OAskAmounts0) = 1 Then
            LineAmtCk.Checked = True
        Else
            LineAmtCk.Checked = False
        End If

        alinetopbox.Text = Trim$(CompSetup0.TOPaline0)
        alineleftbox.Text = Trim$(CompSetup0.LEFTaline0)
        InvFormBox.Text = Trim$(CompSetup0.ordLayout0)
        If Val(CompSetup0.OxTwo0) = 1 Then
            I2xCk.Checked = True
        Else
            I2xCk.Checked = False
        End If
        If Val(CompSetup0.Osoundoff0) = 1 Then
            SoundCk.Checked = True
        Else
            SoundCk.Checked = False
        End If

        'Update Setups in orders MAIN in case changed

        'computer number, setup is same for all 
        SetFileNum = 0
        SetSize = 1
        ' Writes the order record straight back, so the prefix fallbacks applied above are stored
        ' in the per-computer file.
        saveone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
        SetFileNum = 0
        SetSize = 1
        ' Only useOutlook0 is read from the per-computer pin file here.
        loadone("pinSetup" & computer & ".fil", SetFileNum, SetSize, 26, pinsetupln)
        If Val(pinSetup0.useOutlook0) = 1 Then
            emailCk.Checked = True
        Else
            emailCk.Checked = False
        End If
        SetFileNum = 0
        SetSize = 1
        loadone("AllSetup.fil", SetFileNum, SetSize, 6, SUln)
        ' GstCk is the inverse of TaxBeforMarkup0. A value of 0 ticks it and disables the tax
        ' number box; any other value unticks it and enables the box.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
            GstCk.Checked = True
            STaxBox.Enabled = False
        Else
            GstCk.Checked = False
            STaxBox.Enabled = True
        End If
        ' Val followed by ToString normalises the stored text. For example, " 15 " shows as "15"
        ' and a blank shows as "0".
        defaultTaxBox.Text = Val(AllSetup0.taxdefault0).ToString
        ' The record itself is corrected, so the save at the end keeps the fix. For example, 50
        ' becomes 1000 and 250 is kept.
        If Val(AllSetup0.OrdPerBook0) < 100 Then AllSetup0.OrdPerBook0 = "1000"
        TotInvBox.Text = Trim$(AllSetup0.OrdPerBook0)
        ' A blank caption, or one starting with code 0, gets a default name, and the save below
        ' stores it.
        If Trim$(AllSetup0.OrdCodeName0) = "" Or Asc(AllSetup0.OrdCodeName0) = 0 Then
            AllSetup0.OrdCodeName0 = "Code No."
        End If
        CodeBox.Text = Trim$(AllSetup0.OrdCodeName0)
        If Trim$(AllSetup0.OrdSpareName0) = "" Or Asc(AllSetup0.OrdSpareName0) = 0 Then
            AllSetup0.OrdSpareName0 = "Spare Field"
        End If
        SpareBox.Text = Trim$(AllSetup0.OrdSpareName0)
        STaxBox.Text = Trim$(AllSetup0.MySTaxNum0)
        SetFileNum = 0
        SetSize = 1
        saveone("AllSetup.fil", SetFileNum, SetSize, 6, SUln)
    End Sub
    ''' <summary>
    ''' The reverse of loadsetups. Checkboxes become "1" or "0" strings, and texts are trimmed. The
    ''' order record is written to both the per-computer file and the common OrdSetup.fil, so the
    ''' common file holds whichever computer saved last. loadLastBut_Click copies it back.
    ''' </summary>
    Public Sub savesetups()
        Dim SetFileNum As Integer
        Dim SetSize As Integer

        SetFileNum = 0
        SetSize = 1
        ' The pin file is reloaded before the one field is changed, so its other values are
        ' written back exactly as they were read.
        loadone("pinSetup" & computer & ".fil", SetFileNum, SetSize, 26, pinsetupln)
        If emailCk.Checked Then
            pinSetup0.useOutlook0 = "1"
        Else
            pinSetup0.useOutlook0 = "0"
        End If
        SetFileNum = 0
        SetSize = 1
        saveone("pinSetup" & computer & ".fil", SetFileNum, SetSize, 26, pinsetupln)

        If AutoTaxRateCk.Checked Then
            CompSetup0.Oautotax0 = "1"
        Else
            CompSetup0.Oautotax0 = "0"
        End If
        If FiveCentCk.Checked Then
            CompSetup0.Oround0 = "1"
        Else
            CompSetup0.Oround0 = "0"
        End If
        If FourDecCk.Checked Then
            CompSetup0.OCalc4Dec0 = "1"
            ' CF changes at once, so number display elsewhere follows the new choice without a
            ' reload.
            CF = "0.00##"
        Else
            CompSetup0.OCalc4Dec0 = "0"
            CF = "0.00"
        End If
        If SpareOnInvCk.Checked Then
            CompSetup0.OPrintSpare0 = "1"
        Else
            CompSetup0.OPrintSpare0 = "0"
        End If
        If CodeOnInvCk.Checked Then
            CompSetup0.OPrintCode0 = "1"
        Else
            CompSetup0.OPrintCode0 = "0"
        End If

        ' The appended space means each stored text is never an empty string. loadsetups trims it
        ' off again.
        CompSetup0.ordnote10 = Trim$(noteBox1.Text) & " "
        CompSetup0.ordnote20 = Trim$(noteBox2.Text) & " "
        CompSetup0.notFillNote0 = Trim$(notpaidBox.Text) & " "
        CompSetup0.FilledNote0 = Trim$(PaidBox.Text) & " "
        CompSetup0.OrdOverDueNote0 = Trim$(OverdueBox.Text) & " "

        CompSetup0.TOPaline0 = Trim$(alinetopbox.Text) & " "
        CompSetup0.LEFTaline0 = Trim$(alineleftbox.Text) & " "

        If LHeadChk.Checked Then
            CompSetup0.OprintLhead0 = "1"
        Else
            CompSetup0.OprintLhead0 = "0"
        End If
        If boxsChk.Checked Then
            CompSetup0.OprintBox0 = "1"
        Else
            CompSetup0.OprintBox0 = "0"
        End If
        If BlueChk.Checked Then
            CompSetup0.OblueBox0 = "1"
        Else
            CompSetup0.OblueBox0 = "0"
        End If
        If taxpriceCk.Checked Then
            CompSetup0.OPrintTaxPrice0 = "1"
        Else
            CompSetup0.OPrintTaxPrice0 = "0"
        End If

        If ExtaxTotCk.Checked Then
            CompSetup0.OprintExTax0 = "1"
        Else
            CompSetup0.OprintExTax0 = "0"
        End If

        If NoPartCk.Checked Then
            CompSetup0.OprintNoPart0 = "1"
        Else
            CompSetup0.OprintNoPart0 = "0"
        End If
        If IndentCk.Checked Then
            CompSetup0.OColumnPart0 = "1"
        Else
            CompSetup0.OColumnPart0 = "0"
        End If

        If LineAmtCk.Checked Then
            CompSetup0.OAskAmounts0 = "1"
        Else
            CompSetup0.OAskAmounts0 = "0"
        End If
        ' A layout value is kept only if its numeric value is below 4. "2" stays "2" and "5"
        ' becomes "0". Text that is not a number has Val 0, so it is kept as typed.
        If Val(InvFormBox.Text) < 4 Then
            CompSetup0.ordLayout0 = Trim$(InvFormBox.Text)
        Else
            CompSetup0.ordLayout0 = "0"
        End If
        If I2xCk.Checked Then
            CompSetup0.OxTwo0 = "1"
        Else
            CompSetup0.OxTwo0 = "0"
        End If

        If SoundCk.Checked Then
            CompSetup0.Osoundoff0 = "1"
        Else
            CompSetup0.Osoundoff0 = "0"
        End If

        SetFileNum = 0
        SetSize = 1
        'computer number, setup is same for all 
        saveone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
        'Saves Common setups for all computers
        SetFileNum = 0
        SetSize = 1
        ' The same record also becomes the common settings used to seed new computers and by
        ' loadLastBut_Click.
        saveone("OrdSetup.fil", SetFileNum, SetSize, 7, compsetupln)

        SetFileNum = 0
        SetSize = 1
        ' AllSetup.fil is reloaded before editing, so fields this screen does not show keep their
        ' saved values.
        loadone("AllSetup.fil", SetFileNum, SetSize, 6, SUln)
        ' Same minimum of 100 as in loadsetups. Here the box is corrected too, so the user sees
        ' 1000.
        If Val(TotInvBox.Text) < 100 Then TotInvBox.Text = "1000"
        AllSetup0.OrdPerBook0 = Trim$(TotInvBox.Text) & " "
        AllSetup0.taxdefault0 = Val(defaultTaxBox.Text).ToString
        If GstCk.Checked Then
            AllSetup0.TaxBeforMarkup0 = "0"
        Else
            AllSetup0.TaxBeforMarkup0 = "1"
        End If
        ' These captions feed the SpareOpt and CodeOpt labels on the totals panel.
        AllSetup0.OrdCodeName0 = BCaseF(Trim$(CodeBox.Text))
        AllSetup0.OrdSpareName0 = BCaseF(Trim$(SpareBox.Text))
        ' With GstCk ticked, the tax number is stored as a single space, which loadsetups shows as
        ' an empty box.
        If GstCk.Checked = True Then
            AllSetup0.MySTaxNum0 = " "
        Else
            AllSetup0.MySTaxNum0 = Trim$(STaxBox.Text) & " "
        End If
        SetFileNum = 0
        SetSize = 1
        saveone("AllSetup.fil", SetFileNum, SetSize, 6, SUln)

    End Sub
    ''' <summary>
    ''' okBut, okBut1 and ExittotBut all route here. Leaving either setup panel saves it.
    ''' </summary>
    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click

        If setupPanel.Visible Or invsetupPanel.Visible Then
            savesetups()
        End If

        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Saves any open setup panel, then shows only the totals panel. The search option captions use
    ''' the field names held in AllSetup0.
    ''' </summary>
    Private Sub totalsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalBut.Click

        If setupPanel.Visible Or invsetupPanel.Visible Then
            savesetups()
        End If

        mainpanel.Visible = False
        TotalPanel.Visible = True
        setupPanel.Visible = False
        invsetupPanel.Visible = False

        JobOpt.Text = "&1 Find in Job No."
        SpareOpt.Text = "&2 Find in " & AllSetup0.OrdSpareName0
        CodeOpt.Text = "&3 Find in " & AllSetup0.OrdCodeName0

        salesCombo.Items.Clear()
        ' The list is cleared first, so repeat visits do not duplicate entries. It then gets
        ' entries 1 to 50 of User0, each as "number - name".
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        ' The prefix is filled in only when the box is empty, so a prefix the user typed earlier
        ' is kept.
        If Trim$(PreToTotBox.Text) = "" Then PreToTotBox.Text = CompSetup0.ordprefix0
    End Sub

    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        ' A non-zero pinChange0 means a pin is asked for in a modal dialog. If password is 0
        ' afterwards, the panel switch is abandoned.
        If Val(Trim$(pinSetup0.pinChange0)) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        ' The other setup panel is saved first, because loadsetups then refreshes every control
        ' from the files and would overwrite its edits.
        If invsetupPanel.Visible = True Then
            savesetups()
        End If
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = True
        invsetupPanel.Visible = False
    End Sub
    Private Sub invSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invSetupBut.Click
        ' Same pin check and save-then-reload order as setupBut_Click, showing the invoice setup
        ' panel instead.
        If Val(Trim$(pinSetup0.pinChange0)) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        If setupPanel.Visible = True Then
            savesetups()
        End If
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Saves setup edits and writes CompSetup0 to the common file. It may then clear this
    ''' computer's documents folder before End stops the application at once.
    ''' </summary>
    Private Sub mainExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainExitbut.Click
        If setupPanel.Visible Or invsetupPanel.Visible Then ' Saves details when exiting 
            savesetups()
        End If
        Dim SetFileNum As Integer = 0
        Dim SetSize As Integer = 1
        'Update Setups in orders MAIN in case changed

        'computer number, setup is same for all 
        saveone("OrdSetup.fil", SetFileNum, SetSize, 7, compsetupln)
        ' Errors from the deletion below are ignored, for example when the folder has no files.
        On Error Resume Next
        If emailCleantag = 1 Then
            If MsgBox("It is Recommended to clear all old export and Email files before Ending Ordering" & vbCr & vbCr & "Press Yes to Clear Files", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Remove Old Files") = vbYes Then
                ' Deletes every file in NetPath\documents\computer<computer>\. Kill removes files
                ' only, so subfolders stay.
                Kill(NetPath & "documents\computer" & computer & "\*.*")
            End If
        End If

        End

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Passes 0 as sender; mainExitbut_Click does not read sender.
        mainExitbut_Click(0, e)
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Sets a fixed size instead of the Maximized window state.
        Me.Height = 724
        Me.Width = 942
    End Sub

    Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        ' Sets the shared state custForm reads: subfind is cleared, Pre is set to the current
        ' prefix, and custlisttype is 1. This form then hides behind custForm.
        subfind = 0
        Pre = CompSetup0.ordprefix0
        custlisttype = 1 'Shows customer Selection Form
        custForm.Show()
        Me.Hide()
    End Sub

    Private Sub listallbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listallbut.Click
        ' Shared flags tell listForm how to open before this form hides.
        listreturn = 0 'Not Using Return List
        listtype = 2 '2 show Grid Select 1 Forces Prefix Grid for Purch.
        listForm.Show()
        Me.Hide()
    End Sub

    Private Sub menupanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles menupanel.Paint
        ' Both of these controls draw the same border through panborder.
        panborder(sender, e, 225, 158, 47)
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        panborder(sender, e, 225, 158, 47)
    End Sub

    Private Sub ExittotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExittotBut.Click
        mainbut_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Enter or Down moves focus to the next control and Up to the previous one, wrapping at the
    ''' ends. SuppressKeyPress keeps the key from reaching the text box.
    ''' </summary>
    Private Sub noteBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ormain.htm")
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("Ledger.exe")
    End Sub
    ''' <summary>
    ''' Every hover handler here shows the sender's Tag in helpbox. Because sender is typed as
    ''' Object, .tag is resolved at run time.
    ''' </summary>
    Private Sub addbut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listallbut.MouseEnter, addbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, PictureBox1.MouseEnter, abkbut.MouseEnter, calcubut.MouseEnter, lettbut.MouseEnter, pointbut.MouseEnter, invbut.MouseEnter, pricebut.MouseEnter, phonebut.MouseEnter, diraybut.MouseEnter, mainExitbut.MouseEnter, setupBut.Enter, setupBut.MouseEnter, totalBut.Enter, totalBut.MouseEnter, mainbut.Enter, mainbut.MouseEnter, invSetupBut.Enter, invSetupBut.MouseEnter, loadoldBut.MouseEnter, bookDnBut.MouseEnter, BookUpbut.MouseEnter, loadedLabel.MouseEnter, copyBut.MouseEnter, PreBox.MouseEnter, lastinvbut.MouseEnter, creditorsbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub LheadBut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag
    End Sub
    Private Sub ExitAgeBut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExittotBut.MouseEnter, ExittotBut.Enter, printBut.Enter, printBut.MouseEnter, listBut.Enter, listBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub TotInvBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailCk.MouseEnter, GstCk.MouseEnter, FourDecCk.MouseEnter, TotInvBox.Enter, TotInvBox.MouseEnter, AutoTaxRateCk.MouseEnter, CodeBox.Enter, CodeBox.MouseEnter, SpareBox.Enter, SpareBox.MouseEnter, CodeOnInvCk.MouseEnter, SpareOnInvCk.MouseEnter, SoundCk.MouseEnter, FiveCentCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub noteBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OverdueBox.MouseEnter, PaidBox.MouseEnter, notpaidBox.MouseEnter, noteBox2.MouseEnter, noteBox1.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub okBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpbox.MouseEnter, mainpanel.MouseEnter, setupPanel.MouseEnter, TotalPanel.MouseEnter, invsetupPanel.MouseEnter, lettHeadBut.Enter, lettHeadBut.MouseEnter, okBut.Enter, okBut.MouseEnter, PrintSetBut.Enter, PrintSetBut.MouseEnter, loadLastBut.Enter, loadLastBut.MouseEnter, DelLastInvbut.Enter, DelLastInvbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub okBut1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LheadBut.Enter, LheadBut.MouseEnter, PictureBox5.MouseEnter, PictureBox4.MouseEnter, PictureBox3.MouseEnter, PictureBox2.MouseEnter, loadLastBut1.Enter, loadLastBut1.MouseEnter, PrintSetBut1.Enter, PrintSetBut1.MouseEnter, okBut1.Enter, okBut1.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub alinetopbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles alineleftbox.Enter, alineleftbox.MouseEnter, alinetopbox.Enter, alinetopbox.MouseEnter, InvFormBox.Enter, InvFormBox.MouseEnter, I2xCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub LHeadChk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlueChk.MouseEnter, boxsChk.MouseEnter, LHeadChk.MouseEnter, IndentCk.MouseEnter, LineAmtCk.MouseEnter, NoPartCk.MouseEnter, ExtaxTotCk.MouseEnter, taxpriceCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Keeps the rule that IndentCk cannot be on while NoPartCk is on. Unticking NoPartCk
    ''' re-enables IndentCk but leaves it unticked.
    ''' </summary>
    Private Sub NoPartCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoPartCk.CheckedChanged
        If NoPartCk.Checked Then
            IndentCk.Checked = False
            IndentCk.Enabled = False
        Else
            IndentCk.Enabled = True
        End If
    End Sub
    Private Sub okBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click, okBut1.Click
        mainbut_Click(sender, e)
    End Sub

    Private Sub PrintSetBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetBut.Click, PrintSetBut1.Click
        PrintDialog1.ShowDialog()
        ' Brings this form back in front once the modal print dialog closes.
        Me.BringToFront()
    End Sub

    Private Sub lettHeadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LheadBut.Click, lettHeadBut.Click
        loadprogram("Designer.exe")
    End Sub

    Private Sub loadLastBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadLastBut.Click, loadLastBut1.Click
        ' Cancel is the default button, so pressing Enter does nothing. Going on replaces this
        ' computer's settings with the common file, and unsaved edits on the panels are lost.
        If MsgBox("You are about to load the last saved setups ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel Then Exit Sub

        Dim SetFileNum As Integer = 0
        Dim SetSize As Integer = 1

        loadone("OrdSetup.fil", SetFileNum, SetSize, 7, compsetupln)
        SetFileNum = 0
        SetSize = 1
        saveone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
        loadsetups()
    End Sub


    Private Sub BookUpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookUpbut.Click
        Dim SetFileNum As Integer
        Dim SetSize As Integer
        ' Steps the prefix one place back around a closed cycle: A to 9, 9 to 1 step down, 0 to Z,
        ' Z to B step down, back to A. For example, "C" (67) gives "B", "0" gives "Z" and "A"
        ' gives "9". Any other character resets to "A".
        If Asc(UCase$(CompSetup0.ordprefix0)) > 48 And Asc(UCase$(CompSetup0.ordprefix0)) < 58 Then
            CompSetup0.ordprefix0 = Chr(Asc(UCase$(CompSetup0.ordprefix0)) - 1)
        Else
            If Asc(UCase$(CompSetup0.ordprefix0)) = 48 Then
                CompSetup0.ordprefix0 = "Z"
            Else
                If Asc(UCase$(CompSetup0.ordprefix0)) > 65 And Asc(UCase$(CompSetup0.ordprefix0)) < 91 Then
                    CompSetup0.ordprefix0 = Chr(Asc(UCase$(CompSetup0.ordprefix0)) - 1)
                Else
                    If Asc(UCase$(CompSetup0.ordprefix0)) = 65 Then
                        CompSetup0.ordprefix0 = "9"
                    Else
                        CompSetup0.ordprefix0 = "A"
                    End If
                End If
            End If
        End If

        ' PreBox and the shared Pre follow the new prefix. For example, prefix "B" reads
        ' BOrdTop.iv4 into InvEndi, which loadedLabel then shows.
        PreBox.Text = Trim$(CompSetup0.ordprefix0)
        Pre = Trim$(CompSetup0.ordprefix0)
        SetSize = 1
        loadone(Pre & "OrdTop.iv4", InvEndi, SetSize, 0, IvTopLn)
        loadedLabel.Text = " Loaded   " & InvEndi.ToString & "  "
        ' The new prefix is saved to the per-computer file so it is still set on the next start.
        SetFileNum = 0
        SetSize = 1
        'computer number, setup is same for all 
        saveone("OrdSetup" & computer & ".fil", SetFileNum, SetSize, 7, compsetupln)
    End Sub

End Class
