' Handles field checks, lookups and program launches for the order form. Month, year, invoice-form
' and order-number range boxes are clamped when focus leaves them. Choosing a book prefix reads H
' through loadone from that prefix's OrdTop.iv4 file, and H becomes the top of the From/To range,
' which toNumBox_Leave reads again later. Hovered controls show their Tag text in helpbox, and
' note boxes get as-you-type spelling from ordTopForm's checker. Escape and F1 are routed to the
' main and help button handlers.
Imports System.ComponentModel
Imports C1.Win.C1Spell
Imports System.Math
Imports Microsoft.Office

Partial Public Class ordform
    Inherits System.Windows.Forms.Form

    Private Sub monBox_Leave(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles monBox.Leave
        ' Only 1 to 12 is kept. Blank or non-numeric text reads as 0 through Val, so it also falls
        ' back to datemonth0.
        If Val(monBox.Text) < 1 Or Val(monBox.Text) > 12 Then monBox.Text = datemonth0
        ' Pads to two digits, so "3" becomes "03"; a fallback from datemonth0 is padded the same
        ' way.
        monBox.Text = Format(Val(monBox.Text), "00")
    End Sub

    Private Sub YearBox_Leave(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles YearBox.Leave
        ' With YOpt checked the fallback is taxyear, otherwise dateyear0; blank text reads as 0
        ' and is replaced, while years above 1900 are never bounded.
        If YOpt.Checked = True Then
            If Val(YearBox.Text) < 1900 Then YearBox.Text = taxyear
        Else
            If Val(YearBox.Text) < 1900 Then YearBox.Text = dateyear0
        End If
    End Sub

    Private Sub TotalsPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TotalsPanel.Paint
        panborder(sender, e, 143, 180, 139)
    End Sub

    Private Sub PreToTotBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreToTotBox.TextChanged
        If Trim(PreToTotBox.Text) <> "" Then
            ' H comes back from loadone for the prefix's OrdTop.iv4 file; an H of 0 is taken to
            ' mean the book does not exist.
            loadone(PreToTotBox.Text & "OrdTop.iv4", H, 1, 0, IvTopLn)
            If H = 0 Then
                Beep()
                MsgBox("Book not found please reselect Book Prefix", MsgBoxStyle.Critical, "Error")
                ' If this differs from the current text, the assignment raises TextChanged again,
                ' so the default prefix is loaded through this same handler.
                PreToTotBox.Text = CompSetup0.ordprefix0
                Exit Sub
            End If
            ' The range defaults to the whole book, for example 1 to 250 when H is 250.
            FromNumBox.Text = "1"
            toNumBox.Text = H.ToString
        End If
    End Sub

    Private Sub toNumBox_Leave(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles toNumBox.Leave
        ' H is read again so the cap follows the current prefix; To values below 1 are left
        ' unchanged here.
        loadone(PreToTotBox.Text & "OrdTop.iv4", H, 1, 0, IvTopLn)
        If Val(toNumBox.Text) > H Then toNumBox.Text = H.ToString
    End Sub
    Private Sub FromNumBox_Leave(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles FromNumBox.Leave
        ' From falls back to 1 when it is below 1 or above the To box as currently typed, for
        ' example From 9 with To 5 becomes 1.
        If Val(FromNumBox.Text) < 1 Or Val(FromNumBox.Text) > Val(toNumBox.Text) Then FromNumBox.Text = "1"

    End Sub

    Private Sub PreToTotBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreToTotBox.MouseEnter, MYOpt.MouseEnter, YOpt.MouseEnter, noDateOpt.MouseEnter, noFindOpt.MouseEnter, SpareOpt.MouseEnter, CodeOpt.MouseEnter, JobOpt.MouseEnter, FindBox.MouseEnter, monBox.MouseEnter, YearBox.MouseEnter, FromNumBox.MouseEnter, toNumBox.MouseEnter, salesCk.MouseEnter, jobCk.MouseEnter, bOrdCk.MouseEnter, salesCombo.MouseEnter
        ' Each control in the Handles list keeps its help text in Tag, read here late bound
        ' through sender.
        helpbox.Text = sender.tag
    End Sub

    Private Sub calcubut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles calcubut.Click
        Rub = "calc.exe"
        ' Any failure starting calc.exe jumps to notloaded; Dispose releases the Process object,
        ' not the program it started.
        On Error GoTo notloaded
        Dim myprocess As New Process
        myprocess.StartInfo.FileName = Rub
        myprocess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myprocess.Start()
        myprocess.Dispose()
        Exit Sub
notloaded:
        On Error GoTo 0
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub
    Private Sub creditorsbut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles creditorsbut.Click
        loadprogram("Creditors.exe")
    End Sub
    Private Sub lettbut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("Designer.exe")
    End Sub

    Private Sub noteBox1_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles noteBox1.Enter
        ' Each note box attaches the shared spell checker on ordTopForm when it gains focus.
        ordTopForm.C1Spell1.CheckTyping(noteBox1)
    End Sub

    Private Sub noteBox2_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles noteBox2.Enter
        ordTopForm.C1Spell1.CheckTyping(noteBox2)
    End Sub

    Private Sub notpaidBox_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles notpaidBox.Enter
        ordTopForm.C1Spell1.CheckTyping(notpaidBox)
    End Sub

    Private Sub PaidBox_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles PaidBox.Enter
        ordTopForm.C1Spell1.CheckTyping(PaidBox)
    End Sub

    Private Sub OverdueBox_Enter(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles OverdueBox.Enter
        ordTopForm.C1Spell1.CheckTyping(OverdueBox)
    End Sub

    Private Sub InvFormBox_Leave(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles InvFormBox.Leave
        ' Only values 0 to 3 are kept; anything else, including text outside that range, becomes
        ' "0".
        If Val(sender.text) > 3 Or Val(sender.text) < 0 Then sender.text = "0"
    End Sub
    Private Sub printBut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles printBut.Click
        ' doctype and copys are shared settings that listForm.printtype reads, so they must be set
        ' before the call.
        doctype = 7

        copys = 1
        listForm.printtype()
    End Sub

    Private Sub pricebut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub

    Private Sub invbut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("Invoice.exe")
    End Sub

    Private Sub phonebut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("Phone.exe")
    End Sub

    Private Sub diraybut_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("Diary.exe")
    End Sub

    Private Sub GstCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GstCk.Click
        ' Checking GST disables STaxBox and blanks it to a space; unchecking re-enables it without
        ' restoring the earlier text.
        If GstCk.Checked = True Then
            STaxBox.Enabled = False
            STaxBox.Text = " "
        Else
            STaxBox.Enabled = True
        End If
    End Sub

    Private Sub ordform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' 0 stands in as sender, and SuppressKeyPress stops the key from reaching the focused
        ' control.
        If e.KeyData = Keys.Escape Then mainbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub
    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub

End Class
