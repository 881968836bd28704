<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lheadCk = New System.Windows.Forms.CheckBox
        Me.Attachlst = New System.Windows.Forms.ListBox
        Me.FromTxt = New System.Windows.Forms.TextBox
        Me.ToTxt = New System.Windows.Forms.TextBox
        Me.SubjectTxt = New System.Windows.Forms.TextBox
        Me.MessageTxt = New System.Windows.Forms.TextBox
        Me.Name = "EmailForm"
    End Sub
    Friend WithEvents lheadCk As System.Windows.Forms.CheckBox
    Friend WithEvents Attachlst As System.Windows.Forms.ListBox
    Friend WithEvents FromTxt As System.Windows.Forms.TextBox
    Friend WithEvents ToTxt As System.Windows.Forms.TextBox
    Friend WithEvents SubjectTxt As System.Windows.Forms.TextBox
    Friend WithEvents MessageTxt As System.Windows.Forms.TextBox
End Class
