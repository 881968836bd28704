<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class custInputForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents notesbox As System.Windows.Forms.TextBox
    Friend WithEvents namebox As System.Windows.Forms.TextBox
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents Docbut As System.Windows.Forms.Button
    Friend WithEvents Printbut As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents Contactbox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Pcodebox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents citybox1 As System.Windows.Forms.TextBox
    Friend WithEvents Addressbox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Notepanel As System.Windows.Forms.Panel
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents Firstbox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LastDatebox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LastINVbox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DepRemitLabel As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Termsbox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Faxbox As System.Windows.Forms.TextBox
    Friend WithEvents phbox As System.Windows.Forms.TextBox
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents LinkBox As System.Windows.Forms.TextBox
    Friend WithEvents mailOpt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PcodeBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cityBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents AddressBox2 As System.Windows.Forms.TextBox
    Friend WithEvents mailOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents swapBut As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents mobBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents MDBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents SpareLabel As System.Windows.Forms.Label
    Friend WithEvents SpareBox As System.Windows.Forms.TextBox
    Friend WithEvents PointBALBox As System.Windows.Forms.TextBox
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents memoBox As System.Windows.Forms.TextBox
    Friend WithEvents nowbut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Codelabel As System.Windows.Forms.Label
    Friend WithEvents MemoCk As System.Windows.Forms.CheckBox
    Friend WithEvents ResizeNoteBut As System.Windows.Forms.Button
    Friend WithEvents docCk As System.Windows.Forms.CheckBox
    Friend WithEvents spellnoteBut As System.Windows.Forms.Button
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents acctbox As System.Windows.Forms.TextBox
    Friend WithEvents payActCk As System.Windows.Forms.CheckBox
End Class
