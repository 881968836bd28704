' Stand-in for Outlook, a host program that can't be had here.
Namespace Interop.Outlook

    <System.Runtime.InteropServices.ProgId("Outlook.Application")>
    Public Class Application
    End Class

End Namespace
