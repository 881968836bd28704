' A modal menu form that stacks several full-size panels (format, print, text input, email) and
' shows whichever one the caller has made visible. Each button writes a code into shared variables
' (k, p, i, Rub, exportboxs) and hides the form, which ends ShowDialog; the caller then reads
' those variables to decide what to do. Every visibility change reloads the two export checkboxes
' from CompSetup0, and clicking either checkbox writes its value back and saves the setup file
' straight away. Escape and F1 are handled at form level and mapped onto the same exit and help
' paths.
Option Strict Off
Option Explicit On

Partial Public Class utilform
	Inherits System.Windows.Forms.Form
	
    Private Sub utilform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' This branch runs on every Hide, so each showing starts with the condPrintbut, viewbut,
        ' binBut and binViewBut buttons hidden, and the caller must make visible the ones it
        ' wants.
        If Visible = False Then
            ' Mono ends ShowDialog on Hide, but enables the other forms again only for a dialog result.
            If Modal And DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
            condPrintbut.Visible = False
            viewbut.Visible = False
            binBut.Visible = False
            binViewBut.Visible = False
        End If
        ' The checkboxes are refreshed on both show and hide, so changes to CompSetup0 made
        ' elsewhere appear the next time the menu opens. Any value other than "1" leaves the box
        ' unchecked.
        If CompSetup0.ExportView0 = "1" Then
            FolderCk.Checked = True
        Else
            FolderCk.Checked = False
        End If
        If CompSetup0.ExportShow0 = "1" Then
            showCk.Checked = True
        Else
            showCk.Checked = False
        End If
        ' Under Mono, SetTopLevel(True) shows a hidden form again, so Hide would not end ShowDialog.
        ' TopMost: under a window manager this modal menu opened behind the supplier window that called it.
        If Visible Then Me.SetTopLevel(True) : TopMost = True
        ' Selecting all of the old text lets typing replace the previous entry instead of adding
        ' to it.
        If inputPanel.Visible Then
            TextBox.SelectAll()
            TextBox.Select()
        End If
        If Visible Then
            If Not CompSetup0.Osoundoff0 = "1" Then
                ' If the sound cannot be created or played, for example because the wav file is
                ' missing, the error is skipped and the menu still opens without sound.
                On Error Resume Next
                Dim player As New System.Media.SoundPlayer("posmbox.wav")
                player.Play()
            End If
        End If
    End Sub
    Private Sub utilform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is the current directory followed by "\ Creditors".
        Text = CurDir() & "\" & " Creditors"
        Me.Height = 223
        ' viewbut is placed exactly over condprintbut, so which one appears in that spot depends
        ' on which one the caller makes visible.
        viewbut.Top = condprintbut.Top
        viewbut.Left = condprintbut.Left
        formatPanel.Top = 0
        formatPanel.Left = 0
        printPanel.Top = 0
        printPanel.Left = 0
        EmailPanel.Top = 0
        EmailPanel.Left = 0

        ' Every panel fills the whole client area. Only the visible panel is seen, so the caller
        ' picks the menu by setting that panel's Visible.
        formatPanel.Dock = System.Windows.Forms.DockStyle.Fill
        PrintPanel.Dock = System.Windows.Forms.DockStyle.Fill
        inputPanel.Dock = System.Windows.Forms.DockStyle.Fill
        EmailPanel.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
	
	Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' The form is hidden first, which ends the dialog, and then the panels are cleared. The
        ' values assigned in this handler still reach the caller, because ShowDialog returns only
        ' after this handler finishes.
        p = 0
        k = 1
		
		
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
    Private Sub Printtobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printtobut.Click
        p = 0
		k = 2
		
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
	Private Sub Exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exportbut.Click
		k = 3
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
	Private Sub PExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PExitbut.Click
		k = 0
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
    Private Sub fExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fExitbut.Click
		i = 0
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        ' The format panel writes its choice into i instead of k: pdfbut 1, Htmlbut 2, DocBut 3,
        ' Jpegbut 4, EXCELbut 5. fExitbut sets i to 0.
        i = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

	Private Sub Htmlbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htmlbut.Click
		i = 2
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
	Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
		i = 3
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
	Private Sub Jpegbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jpegbut.Click
		i = 4
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
	End Sub
	
	Private Sub EXCELbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCELbut.Click
		i = 5
        Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Htmlbut.MouseEnter, DocBut.MouseEnter, fExitbut.MouseEnter, Jpegbut.MouseEnter, pdfbut.MouseEnter, EXCELbut.MouseEnter, PExitbut.MouseEnter, viewbut.MouseEnter, Printtobut.MouseEnter, Printbut.MouseEnter, Exportbut.MouseEnter, printPanel.MouseEnter, formatPanel.MouseEnter, condPrintbut.MouseEnter, binBut.MouseEnter, binViewBut.MouseEnter
        ' With Option Strict Off, sender.tag is late bound and copies the hovered control's Tag
        ' into the help box of all three caller forms.
        listform.helpbox.Text = sender.tag
        ordTopForm.helpbox.Text = sender.tag
        custform.helpbox.Text = sender.tag
    End Sub

    Private Sub condPrintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condPrintbut.Click
        ' The print buttons set the pair (p, k). Printbut gives (0,1), Printtobut (0,2),
        ' condPrintbut (1,1) and viewbut (0,4), while binBut and binViewBut repeat condPrintbut
        ' and viewbut with p = 1.
        p = 1
        k = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub utilform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            ' The exit handlers hide both formatPanel and PrintPanel. After the format exit runs,
            ' the print check that follows sees that panel hidden and does not run a second exit.
            If formatPanel.Visible Then fExitbut_Click(Nothing, Nothing)
            If printPanel.Visible Then PExitbut_Click(Nothing, Nothing)
            If inputPanel.Visible Then canBut_Click(Nothing, Nothing)
            ' SuppressKeyPress stops the key from also reaching the focused control.
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            e.SuppressKeyPress = True
            loadhelp("CredPrint.HTM")
        End If
    End Sub

    Private Sub viewbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewbut.Click
        p = 0
        k = 4
        Me.Hide()
        ' viewbut and binViewBut also set exportboxs to 1, which the other print buttons leave
        ' unchanged.
        exportboxs = 1
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub canBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canBut.Click
        ' An empty Rub marks a cancelled input. okBut stores the trimmed text, so "  abc " becomes
        ' "abc", and allBut stores the whole A–Z string.
        Rub = ""
        inputPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter takes the same path as the OK button. Suppressing it keeps the single-line box
            ' from processing the key itself.
            okBut_Click(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        Rub = Trim(TextBox.Text)
        inputPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub allBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allBut.Click
        Rub = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        inputPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub condBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        p = 0
        k = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

	Private Sub delivBut_Click(sender As System.Object, e As System.EventArgs) Handles binBut.Click
		p = 1
		k = 1
		
		
		Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False

	End Sub

	Private Sub BackexportBut_Click(sender As System.Object, e As System.EventArgs)
		k = 6
		Me.Hide()
		formatPanel.Visible = False
		PrintPanel.Visible = False
    End Sub

    Private Sub EmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmExit.Click
        Me.Hide()
        k = 0
        formatPanel.Visible = False
        PrintPanel.Visible = False
        EmailPanel.Visible = False
        ' EmExit is the only email button that also clears ordTopForm's emailPanel and resets k to
        ' 0. EmHtmlBut sets k to 1 and EmPdfBut sets it to 2.
        ordTopForm.emailPanel.Visible = False
    End Sub

    Private Sub EmHtmlBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmHtmlBut.Click
        Me.Hide()
        k = 1
        ' Only EmailPanel is hidden here. The format and print panels are left as they were.
        EmailPanel.Visible = False
    End Sub

    Private Sub EmPdfBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmPdfBut.Click
        Me.Hide()
        k = 2
        EmailPanel.Visible = False
    End Sub

    Private Sub EmHtmlConBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        k = 3
        EmailPanel.Visible = False
    End Sub

    Private Sub EmPdfConBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        k = 4
        EmailPanel.Visible = False
    End Sub

    Private Sub EmExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmPdfBut.MouseEnter, EmHtmlBut.MouseEnter, ShowCk.MouseEnter, folderCk.MouseEnter, Button3.MouseEnter, EmExit.MouseEnter
        ' Hovering over the email-panel controls updates only ordTopForm's help box.
        ordTopForm.helpbox.Text = sender.tag
    End Sub

    Private Sub folderCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles folderCk.Click
        If FolderCk.Checked Then
            ' The setting is saved as soon the box is clicked, so it persists even if the menu is
            ' then left with Escape. VisibleChanged reads this same field back when the form is
            ' next shown or hidden.
            CompSetup0.ExportView0 = "1"
        Else
            CompSetup0.ExportView0 = "0"
        End If
        saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub ShowCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showCk.Click
        If ShowCk.Checked Then
            CompSetup0.ExportShow0 = "1"
        Else
            CompSetup0.ExportShow0 = "0"
        End If
        saveone("OrdSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub binViewBut_Click(sender As System.Object, e As System.EventArgs) Handles binViewBut.Click
        p = 1
        k = 4
        Me.Hide()
        exportboxs = 1
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub
End Class
