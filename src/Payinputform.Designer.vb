<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Payinputform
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Payinputform))
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.catnamelabel = New System.Windows.Forms.Label()
        Me.catnumlabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.desbox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.invbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.invdaybox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.bankbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cqhbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.amtbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.personbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.invyearbox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.daybox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MonthBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.YearBox = New System.Windows.Forms.TextBox()
        Me.personlabel = New System.Windows.Forms.Label()
        Me.TaxLabel = New System.Windows.Forms.Label()
        Me.lastlabel = New System.Windows.Forms.Label()
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.PartPayLabel = New System.Windows.Forms.Label()
        Me.invmonthbox = New System.Windows.Forms.TextBox()
        Me.Paybut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.banklist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.okbut = New System.Windows.Forms.Button()
        Me.exitinbut = New System.Windows.Forms.Button()
        Me.chHelpbox = New System.Windows.Forms.Label()
        Me.catbut = New System.Windows.Forms.Button()
        Me.bsbLabel = New System.Windows.Forms.Label()
        Me.BSBBox = New System.Windows.Forms.TextBox()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.mainpanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'namebox
        '
        Me.namebox.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(133, 55)
        Me.namebox.MaxLength = 30
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(352, 22)
        Me.namebox.TabIndex = 22
        Me.namebox.Tag = "Supplier name or  details"
        Me.namebox.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 55)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label1.Size = New System.Drawing.Size(115, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Name or Detail"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(472, 39)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "   Category "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnamelabel
        '
        Me.catnamelabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.catnamelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnamelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnamelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnamelabel.Location = New System.Drawing.Point(135, 18)
        Me.catnamelabel.Name = "catnamelabel"
        Me.catnamelabel.Size = New System.Drawing.Size(344, 23)
        Me.catnamelabel.TabIndex = 4
        Me.catnamelabel.Tag = "Category name and BAS codes for this transaction   "
        Me.catnamelabel.Text = " "
        Me.catnamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnumlabel
        '
        Me.catnumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.catnumlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnumlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnumlabel.Location = New System.Drawing.Point(90, 18)
        Me.catnumlabel.Name = "catnumlabel"
        Me.catnumlabel.Size = New System.Drawing.Size(39, 23)
        Me.catnumlabel.TabIndex = 3
        Me.catnumlabel.Tag = "Category number"
        Me.catnumlabel.Text = " "
        Me.catnumlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(13, 83)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "Description of transaction"
        Me.Label7.Text = "Description"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'desbox
        '
        Me.desbox.BackColor = System.Drawing.Color.White
        Me.desbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desbox.Location = New System.Drawing.Point(133, 83)
        Me.desbox.MaxLength = 30
        Me.desbox.Name = "desbox"
        Me.desbox.Size = New System.Drawing.Size(352, 22)
        Me.desbox.TabIndex = 0
        Me.desbox.Tag = "Description of the transaction in 25 letters"
        Me.desbox.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(13, 139)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label8.Size = New System.Drawing.Size(115, 22)
        Me.Label8.TabIndex = 13
        Me.Label8.Tag = "Invoice number"
        Me.Label8.Text = "Invoice Number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'invbox
        '
        Me.invbox.BackColor = System.Drawing.Color.White
        Me.invbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbox.Location = New System.Drawing.Point(133, 139)
        Me.invbox.MaxLength = 12
        Me.invbox.Name = "invbox"
        Me.invbox.Size = New System.Drawing.Size(92, 22)
        Me.invbox.TabIndex = 4
        Me.invbox.Tag = "Invoice numberof Bill"
        Me.invbox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(262, 111)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "Month"
        Me.Label10.Text = " Month"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'invdaybox
        '
        Me.invdaybox.BackColor = System.Drawing.Color.White
        Me.invdaybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invdaybox.Location = New System.Drawing.Point(133, 111)
        Me.invdaybox.MaxLength = 2
        Me.invdaybox.Name = "invdaybox"
        Me.invdaybox.Size = New System.Drawing.Size(39, 22)
        Me.invdaybox.TabIndex = 1
        Me.invdaybox.Tag = "This is the day of the month the Bill was received. "
        Me.invdaybox.Text = "00"
        Me.invdaybox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(13, 322)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.banklabel.Size = New System.Drawing.Size(115, 22)
        Me.banklabel.TabIndex = 19
        Me.banklabel.Tag = "Bank account number"
        Me.banklabel.Text = "Bank Account"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bankbox
        '
        Me.bankbox.BackColor = System.Drawing.Color.White
        Me.bankbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankbox.Location = New System.Drawing.Point(133, 322)
        Me.bankbox.MaxLength = 4
        Me.bankbox.Name = "bankbox"
        Me.bankbox.Size = New System.Drawing.Size(31, 22)
        Me.bankbox.TabIndex = 11
        Me.bankbox.Tag = "Bank number must be between 1 and 20"
        Me.bankbox.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(13, 350)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 22)
        Me.Label12.TabIndex = 21
        Me.Label12.Tag = "Cheque number"
        Me.Label12.Text = "Cheque Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cqhbox
        '
        Me.cqhbox.BackColor = System.Drawing.Color.White
        Me.cqhbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cqhbox.Location = New System.Drawing.Point(133, 350)
        Me.cqhbox.MaxLength = 10
        Me.cqhbox.Name = "cqhbox"
        Me.cqhbox.Size = New System.Drawing.Size(92, 22)
        Me.cqhbox.TabIndex = 12
        Me.cqhbox.Tag = "Cheque number of the transaction"
        Me.cqhbox.Text = " "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 195)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label13.Size = New System.Drawing.Size(115, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = "Full amount"
        Me.Label13.Text = "Full Amount  $"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'amtbox
        '
        Me.amtbox.BackColor = System.Drawing.Color.White
        Me.amtbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amtbox.Location = New System.Drawing.Point(133, 195)
        Me.amtbox.MaxLength = 12
        Me.amtbox.Name = "amtbox"
        Me.amtbox.Size = New System.Drawing.Size(92, 22)
        Me.amtbox.TabIndex = 6
        Me.amtbox.Tag = "The full transaction amount.  Do not type in dollar signs."
        Me.amtbox.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(13, 223)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label14.Size = New System.Drawing.Size(115, 22)
        Me.Label14.TabIndex = 25
        Me.Label14.Tag = "Tax Amount"
        Me.Label14.Text = "Tax Amount $"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'taxbox
        '
        Me.taxbox.BackColor = System.Drawing.Color.White
        Me.taxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxbox.Location = New System.Drawing.Point(133, 223)
        Me.taxbox.MaxLength = 10
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(92, 22)
        Me.taxbox.TabIndex = 7
        Me.taxbox.Tag = "The Tax Amount.  Do not type dollar signs."
        Me.taxbox.Text = " "
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(13, 251)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label15.Size = New System.Drawing.Size(115, 22)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = "Personal amount"
        Me.Label15.Text = "Personal Amt. $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'personbox
        '
        Me.personbox.BackColor = System.Drawing.Color.White
        Me.personbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personbox.Location = New System.Drawing.Point(133, 251)
        Me.personbox.MaxLength = 12
        Me.personbox.Name = "personbox"
        Me.personbox.Size = New System.Drawing.Size(92, 22)
        Me.personbox.TabIndex = 8
        Me.personbox.Tag = "The amount that is a non-claimable business expense"
        Me.personbox.Text = " "
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(13, 111)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(115, 22)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = "Invoice creation date"
        Me.Label17.Text = "Invoice Date"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'invyearbox
        '
        Me.invyearbox.BackColor = System.Drawing.Color.White
        Me.invyearbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invyearbox.Location = New System.Drawing.Point(326, 111)
        Me.invyearbox.MaxLength = 4
        Me.invyearbox.Name = "invyearbox"
        Me.invyearbox.Size = New System.Drawing.Size(63, 22)
        Me.invyearbox.TabIndex = 3
        Me.invyearbox.Tag = "This is the Year the Bill was received. "
        Me.invyearbox.Text = "0000 "
        Me.invyearbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(13, 378)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label18.Size = New System.Drawing.Size(115, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = "Paid on Day"
        Me.Label18.Text = "Paid on Day"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'daybox
        '
        Me.daybox.BackColor = System.Drawing.Color.White
        Me.daybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daybox.Location = New System.Drawing.Point(133, 378)
        Me.daybox.MaxLength = 2
        Me.daybox.Name = "daybox"
        Me.daybox.Size = New System.Drawing.Size(32, 22)
        Me.daybox.TabIndex = 14
        Me.daybox.Tag = "Day the Bill was paid.  MUST BE ENTERED."
        Me.daybox.Text = " "
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(13, 406)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Tag = "Paid in Month "
        Me.Label19.Text = "Paid in Month "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthBox
        '
        Me.MonthBox.BackColor = System.Drawing.Color.White
        Me.MonthBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthBox.Location = New System.Drawing.Point(133, 406)
        Me.MonthBox.MaxLength = 2
        Me.MonthBox.Name = "MonthBox"
        Me.MonthBox.Size = New System.Drawing.Size(32, 22)
        Me.MonthBox.TabIndex = 15
        Me.MonthBox.Tag = "Month the Bill was paid.   MUST BE ENTERED.."
        Me.MonthBox.Text = " "
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(13, 434)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label20.Size = New System.Drawing.Size(115, 22)
        Me.Label20.TabIndex = 37
        Me.Label20.Tag = "Paid in Year YYYY"
        Me.Label20.Text = "Paid in Year "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YearBox
        '
        Me.YearBox.BackColor = System.Drawing.Color.White
        Me.YearBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearBox.Location = New System.Drawing.Point(133, 434)
        Me.YearBox.MaxLength = 4
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(62, 22)
        Me.YearBox.TabIndex = 16
        Me.YearBox.Tag = "Year the Bill was paid.   MUST BE ENTERED."
        Me.YearBox.Text = " "
        '
        'personlabel
        '
        Me.personlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.personlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.personlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.personlabel.Location = New System.Drawing.Point(231, 251)
        Me.personlabel.Name = "personlabel"
        Me.personlabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.personlabel.Size = New System.Drawing.Size(254, 22)
        Me.personlabel.TabIndex = 48
        Me.personlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.TaxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TaxLabel.Location = New System.Drawing.Point(231, 223)
        Me.TaxLabel.Name = "TaxLabel"
        Me.TaxLabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.TaxLabel.Size = New System.Drawing.Size(254, 22)
        Me.TaxLabel.TabIndex = 49
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lastlabel
        '
        Me.lastlabel.BackColor = System.Drawing.Color.ForestGreen
        Me.lastlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastlabel.ForeColor = System.Drawing.Color.White
        Me.lastlabel.Location = New System.Drawing.Point(13, 286)
        Me.lastlabel.Name = "lastlabel"
        Me.lastlabel.Size = New System.Drawing.Size(602, 23)
        Me.lastlabel.TabIndex = 0
        Me.lastlabel.Text = "BY PASS CREDITORS AND TAG AS PAID TO LEDGER"
        Me.lastlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.PartPayLabel)
        Me.mainpanel.Controls.Add(Me.invmonthbox)
        Me.mainpanel.Controls.Add(Me.Paybut)
        Me.mainpanel.Controls.Add(Me.invdaybox)
        Me.mainpanel.Controls.Add(Me.Label5)
        Me.mainpanel.Controls.Add(Me.banklist)
        Me.mainpanel.Controls.Add(Me.invyearbox)
        Me.mainpanel.Controls.Add(Me.Label2)
        Me.mainpanel.Controls.Add(Me.lastlabel)
        Me.mainpanel.Controls.Add(Me.Label24)
        Me.mainpanel.Controls.Add(Me.TaxLabel)
        Me.mainpanel.Controls.Add(Me.personlabel)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.YearBox)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.MonthBox)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.daybox)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.personbox)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.taxbox)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.amtbox)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.cqhbox)
        Me.mainpanel.Controls.Add(Me.banklabel)
        Me.mainpanel.Controls.Add(Me.bankbox)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.invbox)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.desbox)
        Me.mainpanel.Controls.Add(Me.catnumlabel)
        Me.mainpanel.Controls.Add(Me.catnamelabel)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.exitinbut)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.chHelpbox)
        Me.mainpanel.Controls.Add(Me.catbut)
        Me.mainpanel.Controls.Add(Me.bsbLabel)
        Me.mainpanel.Controls.Add(Me.BSBBox)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(629, 464)
        Me.mainpanel.TabIndex = 0
        '
        'PartPayLabel
        '
        Me.PartPayLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PartPayLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PartPayLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPayLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPayLabel.Location = New System.Drawing.Point(231, 195)
        Me.PartPayLabel.Name = "PartPayLabel"
        Me.PartPayLabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.PartPayLabel.Size = New System.Drawing.Size(254, 22)
        Me.PartPayLabel.TabIndex = 72
        Me.PartPayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'invmonthbox
        '
        Me.invmonthbox.BackColor = System.Drawing.Color.White
        Me.invmonthbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invmonthbox.Location = New System.Drawing.Point(222, 111)
        Me.invmonthbox.MaxLength = 2
        Me.invmonthbox.Name = "invmonthbox"
        Me.invmonthbox.Size = New System.Drawing.Size(39, 22)
        Me.invmonthbox.TabIndex = 2
        Me.invmonthbox.Tag = "This is the month the Bill was received. "
        Me.invmonthbox.Text = "00 "
        Me.invmonthbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Paybut
        '
        Me.Paybut.BackColor = System.Drawing.Color.Transparent
        Me.Paybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Paybut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Paybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.Paybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Paybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Paybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Paybut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Paybut.Image = CType(resources.GetObject("Paybut.Image"), System.Drawing.Image)
        Me.Paybut.Location = New System.Drawing.Point(499, 370)
        Me.Paybut.Name = "Paybut"
        Me.Paybut.Size = New System.Drawing.Size(116, 86)
        Me.Paybut.TabIndex = 17
        Me.Paybut.Tag = "Click to pay this transaction to the bookkeeping ledger. "
        Me.Paybut.Text = "&Pay To Ledger By Pass Creditors"
        Me.Paybut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Paybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Paybut.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(173, 111)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 22)
        Me.Label5.TabIndex = 58
        Me.Label5.Tag = "Day"
        Me.Label5.Text = "Day"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'banklist
        '
        Me.banklist.BackColor = System.Drawing.Color.LightYellow
        Me.banklist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.banklist.FullRowSelect = True
        Me.banklist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.banklist.HideSelection = False
        Me.banklist.Location = New System.Drawing.Point(542, 322)
        Me.banklist.MultiSelect = False
        Me.banklist.Name = "banklist"
        Me.banklist.Size = New System.Drawing.Size(258, 134)
        Me.banklist.TabIndex = 57
        Me.banklist.UseCompatibleStateImageBehavior = False
        Me.banklist.View = System.Windows.Forms.View.Details
        Me.banklist.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 220
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(392, 111)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 22)
        Me.Label2.TabIndex = 54
        Me.Label2.Tag = "Year as YYYY"
        Me.Label2.Text = "Year"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(170, 327)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "F12 for list"
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(499, 195)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(116, 78)
        Me.okbut.TabIndex = 10
        Me.okbut.Tag = "Click to save transaction to Creditors list. "
        Me.okbut.Text = "&Ok && Save To Creditors List"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'exitinbut
        '
        Me.exitinbut.BackColor = System.Drawing.Color.Transparent
        Me.exitinbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitinbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.exitinbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.exitinbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.exitinbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitinbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitinbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitinbut.Image = CType(resources.GetObject("exitinbut.Image"), System.Drawing.Image)
        Me.exitinbut.Location = New System.Drawing.Point(499, 10)
        Me.exitinbut.Name = "exitinbut"
        Me.exitinbut.Size = New System.Drawing.Size(116, 62)
        Me.exitinbut.TabIndex = 19
        Me.exitinbut.Tag = "Click to exit or exit changes."
        Me.exitinbut.Text = "E&xit"
        Me.exitinbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitinbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitinbut.UseVisualStyleBackColor = False
        '
        'chHelpbox
        '
        Me.chHelpbox.BackColor = System.Drawing.Color.LightYellow
        Me.chHelpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.chHelpbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chHelpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chHelpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chHelpbox.Location = New System.Drawing.Point(505, 349)
        Me.chHelpbox.Name = "chHelpbox"
        Me.chHelpbox.Size = New System.Drawing.Size(258, 134)
        Me.chHelpbox.TabIndex = 62
        Me.chHelpbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chHelpbox.Visible = False
        '
        'catbut
        '
        Me.catbut.BackColor = System.Drawing.Color.Transparent
        Me.catbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.catbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.catbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.catbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catbut.Image = CType(resources.GetObject("catbut.Image"), System.Drawing.Image)
        Me.catbut.Location = New System.Drawing.Point(499, 77)
        Me.catbut.Name = "catbut"
        Me.catbut.Size = New System.Drawing.Size(116, 62)
        Me.catbut.TabIndex = 18
        Me.catbut.Tag = "Click to Re-select category"
        Me.catbut.Text = "&Change Category"
        Me.catbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.catbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.catbut.UseVisualStyleBackColor = False
        '
        'bsbLabel
        '
        Me.bsbLabel.BackColor = System.Drawing.Color.Transparent
        Me.bsbLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bsbLabel.Location = New System.Drawing.Point(233, 350)
        Me.bsbLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.bsbLabel.Name = "bsbLabel"
        Me.bsbLabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.bsbLabel.Size = New System.Drawing.Size(131, 22)
        Me.bsbLabel.TabIndex = 71
        Me.bsbLabel.Tag = "BSB number"
        Me.bsbLabel.Text = "BSB && Account No."
        Me.bsbLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bsbLabel.Visible = False
        '
        'BSBBox
        '
        Me.BSBBox.BackColor = System.Drawing.Color.White
        Me.BSBBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSBBox.Location = New System.Drawing.Point(368, 350)
        Me.BSBBox.MaxLength = 17
        Me.BSBBox.Name = "BSBBox"
        Me.BSBBox.Size = New System.Drawing.Size(117, 22)
        Me.BSBBox.TabIndex = 13
        Me.BSBBox.Tag = "BSB & Account number that  transaction is paid to."
        Me.BSBBox.Visible = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.Gray
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(629, 42)
        Me.topPanel.TabIndex = 56
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(502, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(2, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to get help on this window."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"), System.Drawing.Image)
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(58, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to resize wondow."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(86, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit inputs."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to the tool bar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.topLabel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Black
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(629, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "Send to Creditors"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 506)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(629, 36)
        Me.botPanel.TabIndex = 58
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(14, 9)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(600, 18)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.helpbox.UseMnemonic = False
        '
        'Payinputform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(629, 542)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(645, 576)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "Payinputform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "645, 576"
        Me.Text = " "
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents namebox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents catnamelabel As System.Windows.Forms.Label
    Friend WithEvents catnumlabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents desbox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents invbox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents invdaybox As System.Windows.Forms.TextBox
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents bankbox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cqhbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents amtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents personbox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents invyearbox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents daybox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MonthBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents YearBox As System.Windows.Forms.TextBox
    Friend WithEvents personlabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents lastlabel As System.Windows.Forms.Label
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents Paybut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents invmonthbox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chHelpbox As System.Windows.Forms.Label
    Friend WithEvents bsbLabel As System.Windows.Forms.Label
    Friend WithEvents BSBBox As System.Windows.Forms.TextBox
    Friend WithEvents PartPayLabel As System.Windows.Forms.Label
End Class
