' Declares the designer half of a Windows Forms window. The constructor builds the form through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form. The fields hold the buttons, filter check boxes, list column headers, labels and timer,
' plus a few private counters and strings that start at their default values.
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before the form is used, because every WithEvents control field
    ''' below holds Nothing until something assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the form has no non-visual components, so it is checked
        ' first. The disposing test keeps the finalizer path from touching other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs after the container is released, in both the disposing and the
        ' finalizer paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses, and assigning a new
    ''' control to a field moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents AllActBut As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PayAllCk As System.Windows.Forms.CheckBox
    Friend WithEvents FormAllCk As System.Windows.Forms.CheckBox
    Friend WithEvents PaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents NotPaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents BookAllCk As System.Windows.Forms.CheckBox
    Friend WithEvents SalesCk As System.Windows.Forms.CheckBox
    Friend WithEvents bookTrigerLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents EnteredBkCk As System.Windows.Forms.CheckBox
    Friend WithEvents CurrentBkCk As System.Windows.Forms.CheckBox
    Friend WithEvents OkAllBut As System.Windows.Forms.Button
    Friend WithEvents Ok20But As System.Windows.Forms.Button
    Friend WithEvents OkTopBut As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents araynumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents InvNumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Statcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TermCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents crDateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TotalCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents JobCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrderCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents printcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PHBox As System.Windows.Forms.Label
    Friend WithEvents Mobbox As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents contactCol As System.Windows.Forms.ColumnHeader

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents copyIvBut As System.Windows.Forms.Button
    Friend WithEvents newIvBut As System.Windows.Forms.Button
    Friend WithEvents delInvBut As System.Windows.Forms.Button
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents LaybuyCk As System.Windows.Forms.CheckBox
    Friend WithEvents IvCk As System.Windows.Forms.CheckBox

    Dim sort As Integer 'controls column sort
    ''' <summary>
    ''' Dim at class level gives Private access, so sort, taglink, repeat, pag and start are just as
    ''' private as listage and rf.
    ''' </summary>
    Dim taglink As String
    Private listage As String

    Dim repeat As Integer
    Dim pag As Integer
    Dim start As Integer

    ''' <summary>
    ''' Assigning Nothing to the Color structure gives its default value, which equals Color.Empty
    ''' rather than a null reference.
    ''' </summary>
    Dim z As Color = Nothing
    ''' <summary>
    ''' Setting rf to 0 matches the default that the other Integer fields already get without an
    ''' initializer.
    ''' </summary>
    Private rf As Integer = 0

End Class
