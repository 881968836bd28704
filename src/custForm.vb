' A designer-generated Windows Forms window whose fields hold check boxes, buttons, labels, a text
' box, a panel and a VB6-compatibility file list, plus a few private counters and a colour value.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and Friend makes
    ''' them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents ContactCk As System.Windows.Forms.CheckBox
    Friend WithEvents PhCk As System.Windows.Forms.CheckBox
    Friend WithEvents PostCk As System.Windows.Forms.CheckBox
    Friend WithEvents cityCk As System.Windows.Forms.CheckBox
    Friend WithEvents AddCk As System.Windows.Forms.CheckBox
    Friend WithEvents NameCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents needBut As System.Windows.Forms.Button
    Friend WithEvents fBOrderBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    ''' <summary>
    ''' This list box comes from the VB6 compatibility library, not the standard Windows Forms
    ''' controls.
    ''' </summary>
    Friend WithEvents FileListBox As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents partfilePanel As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents stockfindbut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fileBox As System.Windows.Forms.TextBox
    Friend WithEvents stockfingexitbut As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents saveuserBut As System.Windows.Forms.Button

    ''' <summary>
    ''' These class-level Dim fields are private and start at zero or Nothing until assigned.
    ''' </summary>
    Dim lastselected As Int32
    Dim rf As Integer
    Dim repeat As Integer
    Dim keyPressed As String
    Dim retotaltags As Integer
    Dim starttag As Integer
    Dim pag As Integer
    Dim start As Integer

    ''' <summary>
    ''' Creating the structure with New gives the default Color value, with no colour set.
    ''' </summary>
    Dim z As New System.Drawing.Color

    ''' <summary>
    ''' InitializeComponent must run first, or the WithEvents control fields stay Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from the finalizer, and the
        ' Nothing check covers a form that added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the form's own resources are still freed.
        MyBase.Dispose(disposing)
    End Sub

End Class
