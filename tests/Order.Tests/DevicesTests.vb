Imports System.IO

''' <summary>The jobs that reach outside the program: help pages, modem, the suite's programs, printer, sound.</summary>
Public Class DevicesTests

    ''' <summary>A data folder laid out as the README's start has it: the shipped help pages in help/.</summary>
    Private Function DataFolderWithHelp() As String
        Dim dir = NewDataFolder()
        Dim help = Path.Combine(dir, "help")
        Directory.CreateDirectory(help)
        For Each page In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help"))
            File.Copy(page, Path.Combine(help, Path.GetFileName(page)))
        Next
        Return dir
    End Function

    Private utilShows As Integer

    ''' <summary>Answers utilform with one click of its button, as a user would; should it show again, Cancel.</summary>
    Private Function ClickOnce(ByVal f As Form, ByVal pick As Func(Of utilform, Button)) As DialogResult?
        utilShows += 1
        If utilShows > 1 Then Return DialogResult.Cancel
        pick(CType(f, utilform)).PerformClick()
        Return Nothing
    End Function

    Private Function NamedFile() As String
        ' Process.Start reads the code's "\" as "/", so this is the file the call names.
        Return Run(Function() ordModule.Rub).Replace("\", "/")
    End Function

    <Fact>
    Public Sub HelpButtonAndF1NameTheShippedMainPage()
        DataFolderWithHelp()
        StartProgram()
        Click(Run(Function() Forms.ordform.helpBut))
        Assert.Contains(Seen, Function(s) s.Contains("HELP FILES COULD NOT LOAD"))
        Assert.True(File.Exists(NamedFile()), NamedFile())
        Assert.Contains("<title>", File.ReadAllText(NamedFile()))
        Seen.Clear()
        Run(Sub() Forms.ordform.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.ordform, {New KeyEventArgs(Keys.F1)}))
        Assert.Contains(Seen, Function(s) s.Contains("HELP FILES COULD NOT LOAD") AndAlso s.Contains("ormain.htm"))
    End Sub

    <Fact>
    Public Sub EveryHelpPageTheCodeNamesIsShipped()
        DataFolderWithHelp()
        For Each page In {"ormain.htm", "orlist.htm", "orperch.htm", "orsupp.htm", "orsupadd.htm", "orfill.htm", "view.htm", "doc.htm", "CredPrint.HTM"}
            Run(Sub() ordModule.loadhelp(page))
            Assert.True(File.Exists(NamedFile()), NamedFile())
        Next
    End Sub

    <Fact>
    Public Sub DialRefusesNoNumberAndNoPortSetup()
        NewDataFolder()
        Dim dial = Sub(number As String, port As String, baud As String)
                       Run(Sub()
                               ordModule.pinSetup0.PhComPort0 = port
                               ordModule.pinSetup0.PhBaudRate0 = baud
                               Dim box = Forms.custInputForm.phbox
                               box.Text = number
                               box.GetType().GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                           End Sub)
                   End Sub
        dial("", "COM1", "9600")
        dial("(03) 5551234", "COM1", "9600")
        Assert.Equal(2, Seen.Count)
        Assert.All(Seen, Sub(s) Assert.Contains("No Phone Number was found", s))
        Seen.Clear()
        dial("5551234", "    ", "9600")
        dial("5551234", "com1", "9600")
        dial("5551234", "COM1", "")
        Assert.Equal(3, Seen.Count)
        Assert.All(Seen, Sub(s) Assert.Contains("No Phone Dialing Setups found", s))
        Seen.Clear()
        ' Set up but no COM1 in the working folder: the open fails, says so, and the port is closed.
        dial("5551234", "COM1", "9600")
        Assert.Contains("Phone Dialing Failed", Assert.Single(Seen))
    End Sub

    <Fact>
    Public Sub ClickingASuppliersPhoneCopiesItToTheClipboard()
        NewDataFolder()
        Dim copied = Run(Function()
                             Dim box = Forms.custForm.PhBox
                             box.Text = "03 5551234"
                             box.GetType().GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                             Return Clipboard.GetText()
                         End Function)
        Assert.Equal("03 5551234 ", copied)
    End Sub

    <Fact>
    Public Sub LedgerButtonRunsTheProgramInTheWorkingFolder()
        Dim dir = NewDataFolder()
        Dim ledger = Path.Combine(dir, "Ledger.exe")
        File.WriteAllText(ledger, "#!/bin/sh" & vbLf & "echo ""ran $0"" > """ & Path.Combine(dir, "ledger-ran.txt") & """" & vbLf)
        Process.Start("chmod", "+x " & ledger).WaitForExit()
        StartProgram()
        Click(Run(Function() Forms.ordform.abkbut))
        Dim ran = Path.Combine(dir, "ledger-ran.txt")
        For i = 1 To 50
            If File.Exists(ran) Then Exit For
            Pump(100)
        Next
        Assert.Contains("Ledger.exe", File.ReadAllText(ran))
        Assert.DoesNotContain(Seen, Function(s) s.Contains("PROGRAM FILE COULD NOT LOAD"))
        ' A program that isn't in the working folder ends in the code's own message.
        Click(Run(Function() Forms.ordform.phonebut))
        Assert.Contains(Seen, Function(s) s.Contains("PROGRAM FILE COULD NOT LOAD") AndAlso s.Contains("Phone.exe"))
    End Sub

    <Fact>
    Public Sub TotalsPreviewPrintsToThePdfPrinterAndGivesTheMainWindowBack()
        NewDataFolder()
        Dim started = DateTime.Now.AddSeconds(-1)
        StartProgram()
        Dim views = 0
        Answer = Function(f)
                     If TypeOf f Is utilform Then Return ClickOnce(f, Function(u) u.viewbut)
                     ' The preview, once shown and free of its paper question; printing lets the timer run again.
                     If TypeOf f Is viewform AndAlso f.Enabled AndAlso views = 0 Then
                         views += 1
                         Dim v = CType(f, viewform)
                         v.PrintPreviewControl1.Refresh()
                         v.printreportbut.PerformClick()
                         v.texitbut.PerformClick()
                     End If
                     If f.Text = "Paper Size set incorrectly" Then Return DialogResult.No
                     Return Nothing
                 End Function
        Click(Run(Function() Forms.ordform.printBut))
        Assert.Equal(1, utilShows)
        Assert.True(Run(Function() Forms.ordform.Enabled))
        Assert.Contains("From Order No.", PrintedText(started, "From Order No."))
    End Sub

    <Fact>
    Public Sub UtilformPlaysItsSoundAndTheProgramGoesOn()
        Dim dir = NewDataFolder()
        StartProgram()
        Assert.NotEqual("1", Run(Function() ordModule.CompSetup0.Osoundoff0))
        ' Mono's player ends the program on a wav it can't load (the test host only logs that):
        ' the one the code names, in the working folder, loads.
        Using player As New Media.SoundPlayer(Path.Combine(dir, "posmbox.wav"))
            player.Load()
        End Using
        Answer = Function(f)
                     If TypeOf f Is utilform Then Return ClickOnce(f, Function(u) u.canBut)
                     Return DialogResult.OK
                 End Function
        Click(Run(Function() Forms.ordform.loadoldBut))
        Pump(1000)
        Assert.Equal(1, utilShows)
        Assert.True(Run(Function() Forms.ordform.Visible))
    End Sub
End Class
