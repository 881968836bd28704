' Stand-in for SetDefaultPrinter of winspool.drv, a Windows DLL that isn't here: the print
' system here is CUPS, whose default printer `lpoptions -d NAME` sets.
Public Module Winspool

    ''' <summary>Makes printerName the default printer; True when CUPS took it.</summary>
    Public Function SetDefaultPrinter(ByVal pszPrinter As String) As Boolean
        Using p = Process.Start(New ProcessStartInfo("lpoptions", "-d """ & pszPrinter & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode = 0
        End Using
    End Function

End Module
