' Sets up the orders window and loads its data in three stages. On load it sizes the form, reads
' the utility file, picks the company data path and name on first use, loads setup, category and
' user files, and docks all four panels with only the main one shown. Each time the form becomes
' visible it refreshes the date, tax year and order header file named by the order prefix. The
' first paint alone runs the optional PIN prompt and then loads the customer file.
Imports RareFind.SysFile
Imports System.Math
Imports RareFind.Business


Partial Public Class ordform
    Inherits System.Windows.Forms.Form

     '*****************************************************************************
    Private Sub invform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim winbound As Rectangle = Screen.PrimaryScreen.WorkingArea
        Dim screenSize As Size = winbound.Size
        Dim i, t As Integer
        ' This only warns; loading carries on whatever the width.
        If screenSize.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal)
        End If
        Me.Height = 724
        Me.Width = 942
        ' ReDim without Preserve leaves 20 and 60 empty elements (indexes 0–19 and 0–59).
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)

        rwmod.loadNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
        ' Val gives 0 for blank or non-numeric text, so "" or "0" becomes "1".
        If Val(computer) < 1 Then computer = "1"
        ' Once tagCompany is set to 1, later loads keep the company chosen here.
        If tagCompany = 0 Then
            tagCompany = 1
            ' A blank number becomes "1". A value outside 1–5, such as 6, matches no branch and
            ' leaves the path and bizName unchanged.
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            If Val(Utilfile0.CompanyNum0) = 1 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath10))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath20))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath30))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath40))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath50))
                bizName = Trim(Utilfile0.Bname50)
            End If
        End If
        Me.Text = CurDir() & "\ Orders - " & bizName

        rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A serial that is blank or starts with a null character is treated as "Trial".
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then
            Utilfile0.serialNum0 = "Trial"
        End If
        Printing.PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 4)

        Label47.Text = "Computer " & computer
        LOADHEAD()
        rwmod.LOADFile("catnames.fil", 150, 2, catln)
        rwmod.LOADFile("UserName.fil", 0, 4, Userln)
        loadsetups()
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False

        ' All panels fill the same client area, so the Visible settings above decide which one
        ' shows.
        mainpanel.Dock = DockStyle.Fill
        setupPanel.Dock = DockStyle.Fill
        TotalPanel.Dock = DockStyle.Fill
        invsetupPanel.Dock = DockStyle.Fill
        
    End Sub
    '*****************************************************************************
    Private Sub invform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' The event also fires on hide, and refreshing is skipped then.
        If Visible = False Then Exit Sub
        botdatepan.Text = Format(Now(), "Long Date")
        loaddate()
        TaxYearSet()
        ' Each array is reset to two empty elements every time the form is shown.
        ReDim current(1), Due(1), overDue(1)
        Pre = Trim(CompSetup0.ordprefix0)
        ' The order prefix forms the file name, so prefix "A" loads "AOrdTop.iv4".
        rwmod.loadone(Pre & "OrdTop.iv4", InvEndi, 1, 0, IvTopLn)

        loadedLabel.Text = " Loaded   " & InvEndi.ToString & "  "
        PreBox.Text = Pre
        ' Switching TopMost on and then off lifts the form above other windows without pinning it
        ' there.
        TopMost = True
        TopMost = False

    End Sub
    Private Sub invform_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim x As Integer
        ' The flag is set first, so repaints while the PIN dialog is open do not re-enter this
        ' block.
        If loadtest = 0 Then
            loadtest = 1
            ' A blank or zero order PIN (pinOrder0, field 7) means no prompt.
            If Val(Trim(pinSetup0.pinOrder0)) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz Order's Pin"
                password = 7
                PasswordForm.ShowDialog()
                ' End closes the whole application if password is still 0 after the dialog.
                If password = 0 Then End
            End If
            Cursor = Cursors.AppStarting
            Application.DoEvents()
            ordTopForm.Activate()
            rwmod.Loadcust("SNamedata.bw1", custendi, custln)
            custrecnum = 1
            Cursor = Cursors.Default
            Me.BringToFront()
        End If
    End Sub


End Class
