Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports RareFind.Utility
Imports PrideLin.Utility
Imports RareFind.DigitalDocumentCreation
Partial Public Class ordform
    Inherits System.Windows.Forms.Form

End Class
