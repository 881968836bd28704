Imports System.IO

Public Class StartTests

    ''' <summary>
    ''' In a fresh data folder PUP gives 30 days; with a new empty folder as the current directory
    ''' it gives 0.
    ''' </summary>
    <Fact>
    Public Sub LicenceLocksAFolderWithoutTrialStateAndPassesOneWithIt()
        Dim dir = NewDataFolder()
        Dim days As String = ""
        Run(Sub() Order.Printing.PUP("Tri", days, 5))
        Assert.Equal("30", days)
        Run(Sub()
                ' ChDir changes the current directory for the whole test process; the empty folder
                ' is made inside the data folder.
                ChDir(Path.Combine(dir, ".."))
                Dim empty = Path.Combine(dir, "empty")
                MkDir(empty)
                ChDir(empty)
                Order.Printing.PUP("Tri", days, 5)
            End Sub)
        Assert.Equal("0", days)
    End Sub

    <Fact>
    Public Sub FirstStartCreatesTheSetupsAndShowsBookA()
        Dim dir = NewDataFolder()
        StartProgram()
        Assert.Contains(Seen, Function(s) s.Contains("Starting new settings file"))
        For Each f In {"Util.fil", "AllSetup.fil", "catnames.fil", "UserName.fil", "lhead1.fil", "OrdSetup1.fil"}
            Assert.True(File.Exists(Path.Combine(dir, f)), f)
        Next
        ' Each file's length is its record count times its record length: 150 category records and
        ' 50 user records.
        Assert.Equal(150 * ordModule.catln, CInt(New FileInfo(Path.Combine(dir, "catnames.fil")).Length))
        Assert.Equal(50 * ordModule.Userln, CInt(New FileInfo(Path.Combine(dir, "UserName.fil")).Length))
        Assert.Equal("A", Run(Function() Forms.ordform.PreBox.Text))
        Assert.Contains(" 0 ", Run(Function() Forms.ordform.loadedLabel.Text))
    End Sub

    <Fact>
    Public Sub ExitSavesTheSetupsAndEndsTheProgram()
        ' Exit ends with End, so the program runs as its own process, driven with xdotool.
        Dim dir = NewDataFolder()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Order.exe")
        ' The program runs under mono with the data folder as its working directory, so its files
        ' are read and written there.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.WorkingDirectory = dir, .UseShellExecute = False})
        Try
            ' the main window, the new-file notes answered by their OK buttons until none comes for 3 s, then its Exit Orders button
            Dim script = "W=$(xdotool search --sync --name 'Orders -' | head -1); xdotool search --sync --onlyvisible --name '^Order$'; n=0; while [ $n -lt 3 ]; do B=$(xdotool search --onlyvisible --name '^Order$' | head -1); if [ $B ]; then n=0; sleep 1; eval $(xdotool getwindowgeometry --shell $B); xdotool mousemove --window $B $((WIDTH / 2)) $((HEIGHT - 22)) click 1; else n=$((n + 1)); fi; sleep 1; done; xdotool mousemove --window $W 314 453 click 1"
            ' The loop resets its idle count whenever an Order window is found and clicks it near
            ' the bottom centre. It stops after three checks in a row with none, a second apart;
            ' the whole script gets at most 30 s.
            Process.Start("sh", "-c """ & script & """").WaitForExit(30000)
            ' Ending within 15 s shows that Exit stopped the whole process.
            Assert.True(program.WaitForExit(15000), "the program did not end")
            Assert.True(New FileInfo(Path.Combine(dir, "OrdSetup.fil")).Length > 0, "the setups were not saved") ' the start leaves it empty
        Finally
            ' A program still running after a failure is killed so it does not outlive the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
