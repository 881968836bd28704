Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub LicenceLocksAFolderWithoutTrialStateAndPassesOneWithIt()
        Dim dir = NewDataFolder()
        Dim days As String = ""
        Run(Sub() Order.Printing.PUP("Tri", days, 5))
        Assert.Equal("30", days)
        Run(Sub()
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
        Assert.Equal(150 * ordModule.catln, CInt(New FileInfo(Path.Combine(dir, "catnames.fil")).Length))
        Assert.Equal(50 * ordModule.Userln, CInt(New FileInfo(Path.Combine(dir, "UserName.fil")).Length))
        Assert.Equal("A", Run(Function() Forms.ordform.PreBox.Text))
        Assert.Contains(" 0 ", Run(Function() Forms.ordform.loadedLabel.Text))
    End Sub
End Class
