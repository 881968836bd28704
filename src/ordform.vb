' Declares the designer half of a Windows Forms form: the constructor builds the control tree
' through InitializeComponent, Dispose releases the designer's component container before the base
' form tears down its window, and the Friend WithEvents fields hold the buttons, panels, labels,
' text boxes, check boxes and radio buttons the form is made of. Because they are WithEvents, any
' Handles clause in the class binds to whichever control is currently stored in the field. Option
' Strict Off lets the whole file use late binding and implicit narrowing conversions, such as
' assigning text to an Integer.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports System
Imports Interop.Outlook
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ordform
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' MyBase.New must run first so the underlying Form is fully constructed before
    ''' InitializeComponent creates the child controls and stores them in the WithEvents fields;
    ''' storing a control in such a field is what attaches its Handles-bound event handlers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only when Dispose is called explicitly, such as when a form shown with
        ' ShowDialog is closed and disposed by the caller. It is False when the finalizer runs,
        ' and then other managed objects may already be finalized, so the container is left alone.
        If Disposing Then
            ' The Nothing check keeps Dispose from throwing if the component container was never
            ' assigned.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether Disposing is True or False, so the window handle and the
        ' form's child controls are released in both the explicit and the finalizer path.
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each WithEvents field is a property under the hood: assigning a new control detaches
    ''' handlers from the old instance and attaches them to the new one, and assigning Nothing
    ''' detaches them entirely. Friend access lets other code in the same assembly read and change
    ''' these controls directly.
    ''' </summary>
    Friend WithEvents listallbut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents botdatepan As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    ''' <summary>
    ''' Panels act as parent containers, so hiding or showing one hides or shows every control
    ''' placed inside it, and its Dock or Anchor settings decide how those children move when the
    ''' form is resized.
    ''' </summary>
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents setupPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topbarPanel As System.Windows.Forms.Panel
    Friend WithEvents biznamelabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents menupanel As System.Windows.Forms.Panel
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents calcubut As System.Windows.Forms.Button
    Friend WithEvents lettbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents phonebut As System.Windows.Forms.Button
    Friend WithEvents diraybut As System.Windows.Forms.Button
    Friend WithEvents mainExitbut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents TotalPanel As System.Windows.Forms.Panel
    Friend WithEvents totalBut As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabbutPanel As System.Windows.Forms.Panel
    Friend WithEvents mainbut As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ExittotBut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents listBut As System.Windows.Forms.Button
    Friend WithEvents invSetupBut As System.Windows.Forms.Button
    Friend WithEvents invsetupPanel As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents loadoldBut As System.Windows.Forms.Button
    ''' <summary>
    ''' A CheckBox's Checked property is a Boolean; with ThreeState left off it holds only True or
    ''' False.
    ''' </summary>
    Friend WithEvents emailCk As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text boxes hold their value only as a String. Under Option Strict Off, assigning that text
    ''' to a numeric variable converts it implicitly, and text that is not a number raises an
    ''' InvalidCastException at run time instead of a compile error.
    ''' </summary>
    Friend WithEvents alineleftbox As System.Windows.Forms.TextBox
    Friend WithEvents alinetopbox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LheadBut As System.Windows.Forms.Button
    Friend WithEvents BlueChk As System.Windows.Forms.CheckBox
    Friend WithEvents boxsChk As System.Windows.Forms.CheckBox
    Friend WithEvents LHeadChk As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents InvFormBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents I2xCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents OverdueBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PaidBox As System.Windows.Forms.TextBox
    Friend WithEvents notpaidBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents noteBox2 As System.Windows.Forms.TextBox
    Friend WithEvents noteBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GstCk As System.Windows.Forms.CheckBox
    Friend WithEvents FourDecCk As System.Windows.Forms.CheckBox
    Friend WithEvents TotInvBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoTaxRateCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents SpareBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents IndentCk As System.Windows.Forms.CheckBox
    Friend WithEvents LineAmtCk As System.Windows.Forms.CheckBox
    Friend WithEvents NoPartCk As System.Windows.Forms.CheckBox
    Friend WithEvents ExtaxTotCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeOnInvCk As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' With AutoCheck set, a RadioButton clears the others that share its parent container when it
    ''' is checked. Which of these options exclude each other therefore depends on the panel each
    ''' one is added to, not on the order they are declared here.
    ''' </summary>
    Friend WithEvents MYOpt As System.Windows.Forms.RadioButton
    Friend WithEvents YOpt As System.Windows.Forms.RadioButton
    Friend WithEvents noDateOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents noFindOpt As System.Windows.Forms.RadioButton
    Friend WithEvents JobOpt As System.Windows.Forms.RadioButton
    Friend WithEvents CodeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents SpareOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents FindBox As System.Windows.Forms.TextBox
    Friend WithEvents jobCk As System.Windows.Forms.CheckBox
    Friend WithEvents datesetPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents toNumBox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents bOrdCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents creditorsbut As System.Windows.Forms.Button
    Friend WithEvents taxpriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents FiveCentCk As System.Windows.Forms.CheckBox
    Friend WithEvents STaxBox As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
#End Region
    ''' <summary>
    ''' A plain Dim at class level declares a Private field, visible to every part of this partial
    ''' class but not outside it; an Integer field starts at 0 until assigned.
    ''' </summary>
    Dim lastselected As Integer
    ''' <summary>
    ''' In Visual Basic .NET the As Integer clause applies to every name in the list, so both fields
    ''' are Integer and both start at 0.
    ''' </summary>
    Dim rf, repeat As Integer
    ''' <summary>
    ''' A String field starts as Nothing, so calling an instance method such as Length or Substring
    ''' on it before it is assigned throws a NullReferenceException.
    ''' </summary>
    Dim keyPressed As String
    Dim d As String
End Class
