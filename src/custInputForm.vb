' On load, the form takes a title built from the working directory and bizname, and its main panel
' is set to fill it and be enabled.
Option Strict Off
Option Explicit On

Imports RareFind.DigitalDocumentCreation
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub custinputform_Load(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        ' CurDir gives the working directory at load time, so the title reflects wherever the
        ' process is running then.
        Me.Text = VB.CurDir() & "\ Orders - " & bizname

        ' Fill docking keeps the panel sized to the form's client area as it resizes.
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub

End Class
