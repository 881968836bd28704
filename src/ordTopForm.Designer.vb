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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.helpbox = New System.Windows.Forms.Label
        Me.emailPanel = New System.Windows.Forms.Panel
        Me.emailLabel = New System.Windows.Forms.Label
        Me.toppanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.toplabel = New System.Windows.Forms.Label
        Me.helpBut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.headPanel = New System.Windows.Forms.Panel
        Me.butPanel = New System.Windows.Forms.Panel
        Me.totPanel = New System.Windows.Forms.Panel
        Me.lineGrid = New System.Windows.Forms.DataGridView
        Me.jobBox = New System.Windows.Forms.TextBox
        Me.refBox = New System.Windows.Forms.TextBox
        Me.freightBox = New System.Windows.Forms.TextBox
        Me.saveBut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.emailBut = New System.Windows.Forms.Button
        Me.docBut = New System.Windows.Forms.Button
        Me.suppBut = New System.Windows.Forms.Button
        Me.fillBut = New System.Windows.Forms.Button
        Me.credBut = New System.Windows.Forms.Button
        Me.exitbut = New System.Windows.Forms.Button
        Me.numCapLabel = New System.Windows.Forms.Label
        Me.numLabel = New System.Windows.Forms.Label
        Me.statLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.crdateLabel = New System.Windows.Forms.Label
        Me.suppLabel = New System.Windows.Forms.Label
        Me.jobLabel = New System.Windows.Forms.Label
        Me.refLabel = New System.Windows.Forms.Label
        Me.freightLabel = New System.Windows.Forms.Label
        Me.partsTotLabel = New System.Windows.Forms.Label
        Me.taxTotLabel = New System.Windows.Forms.Label
        Me.freightTotLabel = New System.Windows.Forms.Label
        Me.ordTotLabel = New System.Windows.Forms.Label
        Me.recvTotLabel = New System.Windows.Forms.Label
        Me.QtyCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PartCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CostCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecvCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BinCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell
        Me.emailPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.headPanel.SuspendLayout()
        Me.butPanel.SuspendLayout()
        Me.totPanel.SuspendLayout()
        CType(Me.lineGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'emailPanel
        '
        Me.emailPanel.BackColor = System.Drawing.Color.LightYellow
        Me.emailPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.emailPanel.Controls.Add(Me.emailLabel)
        Me.emailPanel.Location = New System.Drawing.Point(330, 300)
        Me.emailPanel.Name = "emailPanel"
        Me.emailPanel.Size = New System.Drawing.Size(300, 70)
        Me.emailPanel.Visible = False
        '
        'emailLabel
        '
        Me.emailLabel.BackColor = System.Drawing.Color.Transparent
        Me.emailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailLabel.Location = New System.Drawing.Point(10, 10)
        Me.emailLabel.Name = "emailLabel"
        Me.emailLabel.Size = New System.Drawing.Size(278, 48)
        Me.emailLabel.Tag = "The order is being made into an email."
        Me.emailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.emailLabel.Text = "Making the Email ...  Please wait"
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.helpbox)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 0
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        '
        'helpBut
        '
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files (F1)"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to save and exit screen (Esc)"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(260, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(615, 19)
        Me.helpbox.Tag = "Help Box"
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Black
        Me.toplabel.Location = New System.Drawing.Point(8, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(245, 42)
        Me.toplabel.Tag = "The order screen."
        Me.toplabel.Text = "Order Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'headPanel
        '
        Me.headPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.headPanel.Controls.Add(Me.numCapLabel)
        Me.headPanel.Controls.Add(Me.numLabel)
        Me.headPanel.Controls.Add(Me.statLabel)
        Me.headPanel.Controls.Add(Me.dateLabel)
        Me.headPanel.Controls.Add(Me.crdateLabel)
        Me.headPanel.Controls.Add(Me.suppLabel)
        Me.headPanel.Controls.Add(Me.jobLabel)
        Me.headPanel.Controls.Add(Me.refLabel)
        Me.headPanel.Controls.Add(Me.freightLabel)
        Me.headPanel.Controls.Add(Me.jobBox)
        Me.headPanel.Controls.Add(Me.refBox)
        Me.headPanel.Controls.Add(Me.freightBox)
        Me.headPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.headPanel.Location = New System.Drawing.Point(0, 42)
        Me.headPanel.Name = "headPanel"
        Me.headPanel.Size = New System.Drawing.Size(1008, 130)
        Me.headPanel.Tag = "The order's number, status, supplier, dates, job, reference and freight."
        '
        'numCapLabel
        '
        Me.numCapLabel.BackColor = System.Drawing.Color.Transparent
        Me.numCapLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCapLabel.Location = New System.Drawing.Point(8, 8)
        Me.numCapLabel.Name = "numCapLabel"
        Me.numCapLabel.Size = New System.Drawing.Size(80, 20)
        Me.numCapLabel.Tag = "The order's book and number."
        Me.numCapLabel.Text = "Order No."
        '
        'numLabel
        '
        Me.numLabel.BackColor = System.Drawing.Color.Transparent
        Me.numLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLabel.Location = New System.Drawing.Point(90, 4)
        Me.numLabel.Name = "numLabel"
        Me.numLabel.Size = New System.Drawing.Size(120, 26)
        Me.numLabel.Tag = "The order's book and number."
        Me.numLabel.Text = ""
        '
        'statLabel
        '
        Me.statLabel.BackColor = System.Drawing.Color.Transparent
        Me.statLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statLabel.Location = New System.Drawing.Point(8, 36)
        Me.statLabel.Name = "statLabel"
        Me.statLabel.Size = New System.Drawing.Size(200, 24)
        Me.statLabel.Tag = "Order = not filled, Return = goods going back, Filled = received, Credited = return credited."
        Me.statLabel.Text = ""
        '
        'dateLabel
        '
        Me.dateLabel.BackColor = System.Drawing.Color.Transparent
        Me.dateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.Location = New System.Drawing.Point(8, 66)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(200, 20)
        Me.dateLabel.Tag = "The order's date."
        Me.dateLabel.Text = ""
        '
        'crdateLabel
        '
        Me.crdateLabel.BackColor = System.Drawing.Color.Transparent
        Me.crdateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crdateLabel.Location = New System.Drawing.Point(8, 90)
        Me.crdateLabel.Name = "crdateLabel"
        Me.crdateLabel.Size = New System.Drawing.Size(200, 20)
        Me.crdateLabel.Tag = "The order's creation date."
        Me.crdateLabel.Text = ""
        '
        'suppLabel
        '
        Me.suppLabel.BackColor = System.Drawing.Color.White
        Me.suppLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.suppLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppLabel.Location = New System.Drawing.Point(220, 6)
        Me.suppLabel.Name = "suppLabel"
        Me.suppLabel.Size = New System.Drawing.Size(340, 118)
        Me.suppLabel.Tag = "The supplier the order is made to, with its address and phone numbers."
        Me.suppLabel.Text = ""
        '
        'jobLabel
        '
        Me.jobLabel.BackColor = System.Drawing.Color.Transparent
        Me.jobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobLabel.Location = New System.Drawing.Point(575, 11)
        Me.jobLabel.Name = "jobLabel"
        Me.jobLabel.Size = New System.Drawing.Size(110, 20)
        Me.jobLabel.Tag = "The job this order is for."
        Me.jobLabel.Text = "Job Number"
        '
        'refLabel
        '
        Me.refLabel.BackColor = System.Drawing.Color.Transparent
        Me.refLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refLabel.Location = New System.Drawing.Point(575, 41)
        Me.refLabel.Name = "refLabel"
        Me.refLabel.Size = New System.Drawing.Size(110, 20)
        Me.refLabel.Tag = "The order's reference number."
        Me.refLabel.Text = "Reference"
        '
        'freightLabel
        '
        Me.freightLabel.BackColor = System.Drawing.Color.Transparent
        Me.freightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.freightLabel.Location = New System.Drawing.Point(575, 71)
        Me.freightLabel.Name = "freightLabel"
        Me.freightLabel.Size = New System.Drawing.Size(110, 20)
        Me.freightLabel.Tag = "Freight charged on the order; it is added to the order total."
        Me.freightLabel.Text = "Freight"
        '
        'jobBox
        '
        Me.jobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobBox.Location = New System.Drawing.Point(690, 8)
        Me.jobBox.MaxLength = 16
        Me.jobBox.Name = "jobBox"
        Me.jobBox.Size = New System.Drawing.Size(160, 22)
        Me.jobBox.Tag = "Type the job number this order is for."
        '
        'refBox
        '
        Me.refBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox.Location = New System.Drawing.Point(690, 38)
        Me.refBox.MaxLength = 16
        Me.refBox.Name = "refBox"
        Me.refBox.Size = New System.Drawing.Size(160, 22)
        Me.refBox.Tag = "Type the order's reference number."
        '
        'freightBox
        '
        Me.freightBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.freightBox.Location = New System.Drawing.Point(690, 68)
        Me.freightBox.MaxLength = 10
        Me.freightBox.Name = "freightBox"
        Me.freightBox.Size = New System.Drawing.Size(100, 22)
        Me.freightBox.Tag = "Type the freight charged on the order; it is added to the total."
        '
        'butPanel
        '
        Me.butPanel.BackColor = System.Drawing.Color.Silver
        Me.butPanel.Controls.Add(Me.saveBut)
        Me.butPanel.Controls.Add(Me.printBut)
        Me.butPanel.Controls.Add(Me.emailBut)
        Me.butPanel.Controls.Add(Me.docBut)
        Me.butPanel.Controls.Add(Me.suppBut)
        Me.butPanel.Controls.Add(Me.fillBut)
        Me.butPanel.Controls.Add(Me.credBut)
        Me.butPanel.Controls.Add(Me.exitbut)
        Me.butPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.butPanel.Location = New System.Drawing.Point(886, 172)
        Me.butPanel.Name = "butPanel"
        Me.butPanel.Size = New System.Drawing.Size(122, 472)
        '
        'saveBut
        '
        Me.saveBut.BackColor = System.Drawing.Color.Gainsboro
        Me.saveBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.saveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveBut.Location = New System.Drawing.Point(6, 8)
        Me.saveBut.Name = "saveBut"
        Me.saveBut.Size = New System.Drawing.Size(110, 34)
        Me.saveBut.Tag = "Click to save the order, its lines and totals, and apply its stock."
        Me.saveBut.Text = "&Save"
        Me.saveBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Gainsboro
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.Location = New System.Drawing.Point(6, 52)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(110, 34)
        Me.printBut.Tag = "Click to print, preview or export the order in the layout set in Print Layouts, or print a bin slip."
        Me.printBut.Text = "&Print"
        Me.printBut.UseVisualStyleBackColor = False
        '
        'emailBut
        '
        Me.emailBut.BackColor = System.Drawing.Color.Gainsboro
        Me.emailBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.emailBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailBut.Location = New System.Drawing.Point(6, 96)
        Me.emailBut.Name = "emailBut"
        Me.emailBut.Size = New System.Drawing.Size(110, 34)
        Me.emailBut.Tag = "Click to email the order to the supplier as HTML or as a PDF."
        Me.emailBut.Text = "&Email"
        Me.emailBut.UseVisualStyleBackColor = False
        '
        'docBut
        '
        Me.docBut.BackColor = System.Drawing.Color.Gainsboro
        Me.docBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.docBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docBut.Location = New System.Drawing.Point(6, 140)
        Me.docBut.Name = "docBut"
        Me.docBut.Size = New System.Drawing.Size(110, 34)
        Me.docBut.Tag = "Click to add or look at the documents kept with this order."
        Me.docBut.Text = "&Documents"
        Me.docBut.UseVisualStyleBackColor = False
        '
        'suppBut
        '
        Me.suppBut.BackColor = System.Drawing.Color.Gainsboro
        Me.suppBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.suppBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppBut.Location = New System.Drawing.Point(6, 184)
        Me.suppBut.Name = "suppBut"
        Me.suppBut.Size = New System.Drawing.Size(110, 34)
        Me.suppBut.Tag = "Click to change the supplier of this order."
        Me.suppBut.Text = "S&upplier"
        Me.suppBut.UseVisualStyleBackColor = False
        '
        'fillBut
        '
        Me.fillBut.BackColor = System.Drawing.Color.Gainsboro
        Me.fillBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fillBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fillBut.Location = New System.Drawing.Point(6, 228)
        Me.fillBut.Name = "fillBut"
        Me.fillBut.Size = New System.Drawing.Size(110, 34)
        Me.fillBut.Tag = "Click to fill (receive) the whole order: stock goes in and you are asked about new prices."
        Me.fillBut.Text = "&Fill"
        Me.fillBut.UseVisualStyleBackColor = False
        '
        'credBut
        '
        Me.credBut.BackColor = System.Drawing.Color.Gainsboro
        Me.credBut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.credBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.credBut.Location = New System.Drawing.Point(6, 272)
        Me.credBut.Name = "credBut"
        Me.credBut.Size = New System.Drawing.Size(110, 34)
        Me.credBut.Tag = "Click to send this order's bill to creditors or pay it to the ledger."
        Me.credBut.Text = "&Creditors"
        Me.credBut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.MistyRose
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.Location = New System.Drawing.Point(6, 316)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(110, 34)
        Me.exitbut.Tag = "Click to save and exit to the screen you came from."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'totPanel
        '
        Me.totPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.totPanel.Controls.Add(Me.partsTotLabel)
        Me.totPanel.Controls.Add(Me.taxTotLabel)
        Me.totPanel.Controls.Add(Me.freightTotLabel)
        Me.totPanel.Controls.Add(Me.ordTotLabel)
        Me.totPanel.Controls.Add(Me.recvTotLabel)
        Me.totPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totPanel.Location = New System.Drawing.Point(0, 644)
        Me.totPanel.Name = "totPanel"
        Me.totPanel.Size = New System.Drawing.Size(1008, 40)
        Me.totPanel.Tag = "The order's totals, worked out as the printed order shows them."
        '
        'partsTotLabel
        '
        Me.partsTotLabel.BackColor = System.Drawing.Color.White
        Me.partsTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partsTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partsTotLabel.Location = New System.Drawing.Point(8, 9)
        Me.partsTotLabel.Name = "partsTotLabel"
        Me.partsTotLabel.Size = New System.Drawing.Size(155, 22)
        Me.partsTotLabel.Tag = "Ex-Tax total of the order's lines and freight."
        Me.partsTotLabel.Text = ""
        '
        'taxTotLabel
        '
        Me.taxTotLabel.BackColor = System.Drawing.Color.White
        Me.taxTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.taxTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxTotLabel.Location = New System.Drawing.Point(180, 9)
        Me.taxTotLabel.Name = "taxTotLabel"
        Me.taxTotLabel.Size = New System.Drawing.Size(155, 22)
        Me.taxTotLabel.Tag = "Tax total of the order's lines."
        Me.taxTotLabel.Text = ""
        '
        'freightTotLabel
        '
        Me.freightTotLabel.BackColor = System.Drawing.Color.White
        Me.freightTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.freightTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.freightTotLabel.Location = New System.Drawing.Point(340, 9)
        Me.freightTotLabel.Name = "freightTotLabel"
        Me.freightTotLabel.Size = New System.Drawing.Size(155, 22)
        Me.freightTotLabel.Tag = "Freight charged on the order."
        Me.freightTotLabel.Text = ""
        '
        'ordTotLabel
        '
        Me.ordTotLabel.BackColor = System.Drawing.Color.White
        Me.ordTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ordTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ordTotLabel.Location = New System.Drawing.Point(500, 9)
        Me.ordTotLabel.Name = "ordTotLabel"
        Me.ordTotLabel.Size = New System.Drawing.Size(155, 22)
        Me.ordTotLabel.Tag = "Total of the order with tax and freight."
        Me.ordTotLabel.Text = ""
        '
        'recvTotLabel
        '
        Me.recvTotLabel.BackColor = System.Drawing.Color.White
        Me.recvTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.recvTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recvTotLabel.Location = New System.Drawing.Point(680, 9)
        Me.recvTotLabel.Name = "recvTotLabel"
        Me.recvTotLabel.Size = New System.Drawing.Size(175, 22)
        Me.recvTotLabel.Tag = "Value received so far (the whole total once filled or credited)."
        Me.recvTotLabel.Text = ""
        '
        'lineGrid
        '
        Me.lineGrid.AllowUserToAddRows = False
        Me.lineGrid.AllowUserToDeleteRows = False
        Me.lineGrid.AllowUserToResizeRows = False
        Me.lineGrid.BackgroundColor = System.Drawing.Color.White
        Me.lineGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lineGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QtyCol, Me.PartCol, Me.NameCol, Me.CostCol, Me.TaxCol, Me.RecvCol, Me.BinCol, Me.TotCol})
        Me.lineGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lineGrid.Location = New System.Drawing.Point(0, 172)
        Me.lineGrid.Name = "lineGrid"
        Me.lineGrid.RowHeadersWidth = 50
        Me.lineGrid.Size = New System.Drawing.Size(886, 472)
        Me.lineGrid.TabIndex = 1
        Me.lineGrid.Tag = "The order's lines 1 to 80. A part number found in the stock file chosen on the supplier screen fills its line."
        '
        'QtyCol
        '
        Me.QtyCol.HeaderText = "Qty"
        Me.QtyCol.MaxInputLength = 6
        Me.QtyCol.Name = "QtyCol"
        Me.QtyCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.QtyCol.Width = 60
        '
        'PartCol
        '
        Me.PartCol.HeaderText = "Part Number"
        Me.PartCol.MaxInputLength = 15
        Me.PartCol.Name = "PartCol"
        Me.PartCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PartCol.Width = 130
        '
        'NameCol
        '
        Me.NameCol.HeaderText = "Description"
        Me.NameCol.MaxInputLength = 45
        Me.NameCol.Name = "NameCol"
        Me.NameCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NameCol.Width = 300
        '
        'CostCol
        '
        Me.CostCol.HeaderText = "Unit ExPrice"
        Me.CostCol.MaxInputLength = 10
        Me.CostCol.Name = "CostCol"
        Me.CostCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CostCol.Width = 90
        '
        'TaxCol
        '
        Me.TaxCol.HeaderText = "Tax %"
        Me.TaxCol.MaxInputLength = 4
        Me.TaxCol.Name = "TaxCol"
        Me.TaxCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TaxCol.Width = 55
        '
        'RecvCol
        '
        Me.RecvCol.HeaderText = "Received"
        Me.RecvCol.MaxInputLength = 10
        Me.RecvCol.Name = "RecvCol"
        Me.RecvCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RecvCol.Width = 70
        '
        'BinCol
        '
        Me.BinCol.HeaderText = "Bin"
        Me.BinCol.MaxInputLength = 6
        Me.BinCol.Name = "BinCol"
        Me.BinCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BinCol.Width = 60
        '
        'TotCol
        '
        Me.TotCol.HeaderText = "Total"
        Me.TotCol.ReadOnly = True
        Me.TotCol.Name = "TotCol"
        Me.TotCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TotCol.Width = 100
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'ordTopForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.emailPanel)
        Me.Controls.Add(Me.lineGrid)
        Me.Controls.Add(Me.butPanel)
        Me.Controls.Add(Me.totPanel)
        Me.Controls.Add(Me.headPanel)
        Me.Controls.Add(Me.toppanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "ordTopForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order"
        Me.emailPanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.headPanel.ResumeLayout(False)
        Me.butPanel.ResumeLayout(False)
        Me.totPanel.ResumeLayout(False)
        CType(Me.lineGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents emailPanel As System.Windows.Forms.Panel
    Friend WithEvents emailLabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents headPanel As System.Windows.Forms.Panel
    Friend WithEvents butPanel As System.Windows.Forms.Panel
    Friend WithEvents totPanel As System.Windows.Forms.Panel
    Friend WithEvents lineGrid As System.Windows.Forms.DataGridView
    Friend WithEvents jobBox As System.Windows.Forms.TextBox
    Friend WithEvents refBox As System.Windows.Forms.TextBox
    Friend WithEvents freightBox As System.Windows.Forms.TextBox
    Friend WithEvents saveBut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents emailBut As System.Windows.Forms.Button
    Friend WithEvents docBut As System.Windows.Forms.Button
    Friend WithEvents suppBut As System.Windows.Forms.Button
    Friend WithEvents fillBut As System.Windows.Forms.Button
    Friend WithEvents credBut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents numCapLabel As System.Windows.Forms.Label
    Friend WithEvents numLabel As System.Windows.Forms.Label
    Friend WithEvents statLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents crdateLabel As System.Windows.Forms.Label
    Friend WithEvents suppLabel As System.Windows.Forms.Label
    Friend WithEvents jobLabel As System.Windows.Forms.Label
    Friend WithEvents refLabel As System.Windows.Forms.Label
    Friend WithEvents freightLabel As System.Windows.Forms.Label
    Friend WithEvents partsTotLabel As System.Windows.Forms.Label
    Friend WithEvents taxTotLabel As System.Windows.Forms.Label
    Friend WithEvents freightTotLabel As System.Windows.Forms.Label
    Friend WithEvents ordTotLabel As System.Windows.Forms.Label
    Friend WithEvents recvTotLabel As System.Windows.Forms.Label
    Friend WithEvents QtyCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecvCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BinCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
End Class
