<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ordTopForm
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
        Me.components = New System.ComponentModel.Container
        Me.helpbox = New System.Windows.Forms.Label
        Me.emailPanel = New System.Windows.Forms.Panel
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.emailPanel)
        Me.Name = "ordTopForm"
    End Sub
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents emailPanel As System.Windows.Forms.Panel
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
End Class
