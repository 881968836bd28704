Partial Class ordform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ordform))
        Me.mainpanel = New System.Windows.Forms.Panel
        Me.lastinvbut = New System.Windows.Forms.Button
        Me.copyBut = New System.Windows.Forms.Button
        Me.topdatePanel = New System.Windows.Forms.Panel
        Me.bookDnBut = New System.Windows.Forms.Button
        Me.PreBox = New System.Windows.Forms.TextBox
        Me.loadedLabel = New System.Windows.Forms.Label
        Me.BookUpbut = New System.Windows.Forms.Button
        Me.BookLabel = New System.Windows.Forms.Label
        Me.loadoldBut = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.mainExitbut = New System.Windows.Forms.Button
        Me.menupanel = New System.Windows.Forms.Panel
        Me.creditorsbut = New System.Windows.Forms.Button
        Me.abkbut = New System.Windows.Forms.Button
        Me.calcubut = New System.Windows.Forms.Button
        Me.lettbut = New System.Windows.Forms.Button
        Me.pointbut = New System.Windows.Forms.Button
        Me.invbut = New System.Windows.Forms.Button
        Me.pricebut = New System.Windows.Forms.Button
        Me.phonebut = New System.Windows.Forms.Button
        Me.diraybut = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.addbut = New System.Windows.Forms.Button
        Me.listallbut = New System.Windows.Forms.Button
        Me.setupPanel = New System.Windows.Forms.Panel
        Me.STaxBox = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.defaultTaxBox = New System.Windows.Forms.TextBox
        Me.SoundCk = New System.Windows.Forms.CheckBox
        Me.DelLastInvbut = New System.Windows.Forms.Button
        Me.loadLastBut = New System.Windows.Forms.Button
        Me.PrintSetBut = New System.Windows.Forms.Button
        Me.okBut = New System.Windows.Forms.Button
        Me.lettHeadBut = New System.Windows.Forms.Button
        Me.CodeOnInvCk = New System.Windows.Forms.CheckBox
        Me.SpareOnInvCk = New System.Windows.Forms.CheckBox
        Me.CodeBox = New System.Windows.Forms.TextBox
        Me.SpareBox = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.AutoTaxRateCk = New System.Windows.Forms.CheckBox
        Me.TotInvBox = New System.Windows.Forms.TextBox
        Me.FourDecCk = New System.Windows.Forms.CheckBox
        Me.FiveCentCk = New System.Windows.Forms.CheckBox
        Me.GstCk = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.OverdueBox = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.PaidBox = New System.Windows.Forms.TextBox
        Me.notpaidBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.noteBox2 = New System.Windows.Forms.TextBox
        Me.noteBox1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.emailCk = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TotalPanel = New System.Windows.Forms.Panel
        Me.bOrdCk = New System.Windows.Forms.CheckBox
        Me.toNumBox = New System.Windows.Forms.TextBox
        Me.LoadingLabel = New System.Windows.Forms.Label
        Me.TotalsTopLabel = New System.Windows.Forms.Label
        Me.jobCk = New System.Windows.Forms.CheckBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SpareOpt = New System.Windows.Forms.RadioButton
        Me.noFindOpt = New System.Windows.Forms.RadioButton
        Me.JobOpt = New System.Windows.Forms.RadioButton
        Me.CodeOpt = New System.Windows.Forms.RadioButton
        Me.Label54 = New System.Windows.Forms.Label
        Me.FindBox = New System.Windows.Forms.TextBox
        Me.FromNumBox = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.PreToTotBox = New System.Windows.Forms.TextBox
        Me.salesCk = New System.Windows.Forms.CheckBox
        Me.salesCombo = New System.Windows.Forms.ComboBox
        Me.UserLabel = New System.Windows.Forms.Label
        Me.jobLabel = New System.Windows.Forms.Label
        Me.TotalsPanel = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.TotCostLabel = New System.Windows.Forms.Label
        Me.TotMarkExLabel = New System.Windows.Forms.Label
        Me.ExTaxTotLabel = New System.Windows.Forms.Label
        Me.InvTotLabel = New System.Windows.Forms.Label
        Me.PartPaidLabel = New System.Windows.Forms.Label
        Me.TaxTotLabel = New System.Windows.Forms.Label
        Me.OStandingLabel = New System.Windows.Forms.Label
        Me.listBut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.ExittotBut = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.datesetPanel = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.monBox = New System.Windows.Forms.TextBox
        Me.mLabel = New System.Windows.Forms.Label
        Me.YearBox = New System.Windows.Forms.TextBox
        Me.yLabel = New System.Windows.Forms.Label
        Me.noDateOpt = New System.Windows.Forms.RadioButton
        Me.YOpt = New System.Windows.Forms.RadioButton
        Me.MYOpt = New System.Windows.Forms.RadioButton
        Me.TabbutPanel = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.invSetupBut = New System.Windows.Forms.Button
        Me.mainbut = New System.Windows.Forms.Button
        Me.setupBut = New System.Windows.Forms.Button
        Me.totalBut = New System.Windows.Forms.Button
        Me.invsetupPanel = New System.Windows.Forms.Panel
        Me.taxpriceCk = New System.Windows.Forms.CheckBox
        Me.loadLastBut1 = New System.Windows.Forms.Button
        Me.PrintSetBut1 = New System.Windows.Forms.Button
        Me.okBut1 = New System.Windows.Forms.Button
        Me.IndentCk = New System.Windows.Forms.CheckBox
        Me.LineAmtCk = New System.Windows.Forms.CheckBox
        Me.NoPartCk = New System.Windows.Forms.CheckBox
        Me.ExtaxTotCk = New System.Windows.Forms.CheckBox
        Me.I2xCk = New System.Windows.Forms.CheckBox
        Me.InvFormBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.alineleftbox = New System.Windows.Forms.TextBox
        Me.alinetopbox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LheadBut = New System.Windows.Forms.Button
        Me.BlueChk = New System.Windows.Forms.CheckBox
        Me.boxsChk = New System.Windows.Forms.CheckBox
        Me.LHeadChk = New System.Windows.Forms.CheckBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.topbarPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.biznamelabel = New System.Windows.Forms.Label
        Me.botpanel = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.botdatepan = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.mainpanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.menupanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.setupPanel.SuspendLayout()
        Me.TotalPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TotalsPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.datesetPanel.SuspendLayout()
        Me.TabbutPanel.SuspendLayout()
        Me.invsetupPanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.lastinvbut)
        Me.mainpanel.Controls.Add(Me.copyBut)
        Me.mainpanel.Controls.Add(Me.topdatePanel)
        Me.mainpanel.Controls.Add(Me.loadoldBut)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Label11)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.mainExitbut)
        Me.mainpanel.Controls.Add(Me.menupanel)
        Me.mainpanel.Controls.Add(Me.PictureBox1)
        Me.mainpanel.Controls.Add(Me.addbut)
        Me.mainpanel.Controls.Add(Me.listallbut)
        Me.mainpanel.Location = New System.Drawing.Point(227, 102)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(924, 554)
        Me.mainpanel.TabIndex = 11
        Me.mainpanel.Tag = "GarroNex Software  00 00000000    info@example.example"
        '
        'lastinvbut
        '
        Me.lastinvbut.BackColor = System.Drawing.Color.Transparent
        Me.lastinvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lastinvbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.lastinvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lastinvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lastinvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastinvbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastinvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastinvbut.Image = CType(resources.GetObject("lastinvbut.Image"), System.Drawing.Image)
        Me.lastinvbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lastinvbut.Location = New System.Drawing.Point(170, 266)
        Me.lastinvbut.Name = "lastinvbut"
        Me.lastinvbut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lastinvbut.Size = New System.Drawing.Size(287, 46)
        Me.lastinvbut.TabIndex = 4
        Me.lastinvbut.Tag = "Click to load the last Order that was edited.  Note click the big picture to see " & _
            "last in book. "
        Me.lastinvbut.Text = "   &5  Load Last Order Worked On"
        Me.lastinvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lastinvbut.UseVisualStyleBackColor = False
        '
        'copyBut
        '
        Me.copyBut.BackColor = System.Drawing.Color.Transparent
        Me.copyBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.copyBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.copyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.copyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.copyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyBut.Image = CType(resources.GetObject("copyBut.Image"), System.Drawing.Image)
        Me.copyBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.copyBut.Location = New System.Drawing.Point(170, 210)
        Me.copyBut.Name = "copyBut"
        Me.copyBut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.copyBut.Size = New System.Drawing.Size(287, 46)
        Me.copyBut.TabIndex = 3
        Me.copyBut.Tag = "Click to Copy an old Order to make a new Order the same"
        Me.copyBut.Text = "   &4  Copy a Order to make a New Order"
        Me.copyBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.copyBut.UseVisualStyleBackColor = False
        '
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.topdatePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.topdatePanel.Controls.Add(Me.bookDnBut)
        Me.topdatePanel.Controls.Add(Me.PreBox)
        Me.topdatePanel.Controls.Add(Me.loadedLabel)
        Me.topdatePanel.Controls.Add(Me.BookUpbut)
        Me.topdatePanel.Controls.Add(Me.BookLabel)
        Me.topdatePanel.Location = New System.Drawing.Point(253, 387)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(420, 55)
        Me.topdatePanel.TabIndex = 64
        '
        'bookDnBut
        '
        Me.bookDnBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.bookDnBut.BackgroundImage = CType(resources.GetObject("bookDnBut.BackgroundImage"), System.Drawing.Image)
        Me.bookDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bookDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bookDnBut.FlatAppearance.BorderSize = 0
        Me.bookDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.bookDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.bookDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bookDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.Location = New System.Drawing.Point(367, 6)
        Me.bookDnBut.Name = "bookDnBut"
        Me.bookDnBut.Size = New System.Drawing.Size(46, 42)
        Me.bookDnBut.TabIndex = 0
        Me.bookDnBut.Tag = "Click to go Down 1 Order Book"
        Me.bookDnBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.UseVisualStyleBackColor = False
        '
        'PreBox
        '
        Me.PreBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PreBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreBox.Location = New System.Drawing.Point(192, 8)
        Me.PreBox.MaxLength = 1
        Me.PreBox.Name = "PreBox"
        Me.PreBox.Size = New System.Drawing.Size(41, 38)
        Me.PreBox.TabIndex = 4
        Me.PreBox.Tag = "Click to Change Order Book Prefix"
        Me.PreBox.Text = "A"
        Me.PreBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'loadedLabel
        '
        Me.loadedLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.loadedLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadedLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadedLabel.Location = New System.Drawing.Point(263, 7)
        Me.loadedLabel.Name = "loadedLabel"
        Me.loadedLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.loadedLabel.Size = New System.Drawing.Size(69, 40)
        Me.loadedLabel.TabIndex = 3
        Me.loadedLabel.Tag = "Shows the number of Orders in the currently selected Book"
        Me.loadedLabel.Text = "Loaded 1"
        Me.loadedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BookUpbut
        '
        Me.BookUpbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.BookUpbut.BackgroundImage = CType(resources.GetObject("BookUpbut.BackgroundImage"), System.Drawing.Image)
        Me.BookUpbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BookUpbut.FlatAppearance.BorderSize = 0
        Me.BookUpbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.BookUpbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.BookUpbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BookUpbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BookUpbut.Location = New System.Drawing.Point(6, 6)
        Me.BookUpbut.Name = "BookUpbut"
        Me.BookUpbut.Size = New System.Drawing.Size(46, 42)
        Me.BookUpbut.TabIndex = 1
        Me.BookUpbut.Tag = "Click to go Up 1 Order Book"
        Me.BookUpbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BookUpbut.UseVisualStyleBackColor = False
        '
        'BookLabel
        '
        Me.BookLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.BookLabel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BookLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BookLabel.Location = New System.Drawing.Point(87, 7)
        Me.BookLabel.Name = "BookLabel"
        Me.BookLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BookLabel.Size = New System.Drawing.Size(147, 40)
        Me.BookLabel.TabIndex = 2
        Me.BookLabel.Tag = "shows current month you are working in"
        Me.BookLabel.Text = " Book = "
        Me.BookLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BookLabel.UseCompatibleTextRendering = True
        '
        'loadoldBut
        '
        Me.loadoldBut.BackColor = System.Drawing.Color.Transparent
        Me.loadoldBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadoldBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.loadoldBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.loadoldBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.loadoldBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadoldBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadoldBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadoldBut.Image = CType(resources.GetObject("loadoldBut.Image"), System.Drawing.Image)
        Me.loadoldBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.loadoldBut.Location = New System.Drawing.Point(170, 98)
        Me.loadoldBut.Name = "loadoldBut"
        Me.loadoldBut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.loadoldBut.Size = New System.Drawing.Size(287, 46)
        Me.loadoldBut.TabIndex = 1
        Me.loadoldBut.Tag = "Click to Load an old Order by number"
        Me.loadoldBut.Text = "    &2  Load an old Order"
        Me.loadoldBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.loadoldBut.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(922, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 552)
        Me.Label10.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(2, 552)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(922, 2)
        Me.Label11.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(180, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(744, 2)
        Me.Label8.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 554)
        Me.Label9.TabIndex = 25
        '
        'mainExitbut
        '
        Me.mainExitbut.BackColor = System.Drawing.Color.Transparent
        Me.mainExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainExitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.mainExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.mainExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.mainExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainExitbut.Image = CType(resources.GetObject("mainExitbut.Image"), System.Drawing.Image)
        Me.mainExitbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mainExitbut.Location = New System.Drawing.Point(170, 321)
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.mainExitbut.Size = New System.Drawing.Size(287, 46)
        Me.mainExitbut.TabIndex = 5
        Me.mainExitbut.Tag = "Click to Exit Orders"
        Me.mainExitbut.Text = "      E&xit Orders"
        Me.mainExitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.mainExitbut.UseVisualStyleBackColor = False
        '
        'menupanel
        '
        Me.menupanel.BackColor = System.Drawing.Color.Transparent
        Me.menupanel.Controls.Add(Me.creditorsbut)
        Me.menupanel.Controls.Add(Me.abkbut)
        Me.menupanel.Controls.Add(Me.calcubut)
        Me.menupanel.Controls.Add(Me.lettbut)
        Me.menupanel.Controls.Add(Me.pointbut)
        Me.menupanel.Controls.Add(Me.invbut)
        Me.menupanel.Controls.Add(Me.pricebut)
        Me.menupanel.Controls.Add(Me.phonebut)
        Me.menupanel.Controls.Add(Me.diraybut)
        Me.menupanel.ForeColor = System.Drawing.Color.Peru
        Me.menupanel.Location = New System.Drawing.Point(253, 469)
        Me.menupanel.Name = "menupanel"
        Me.menupanel.Size = New System.Drawing.Size(420, 54)
        Me.menupanel.TabIndex = 6
        '
        'creditorsbut
        '
        Me.creditorsbut.BackColor = System.Drawing.Color.Transparent
        Me.creditorsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.creditorsbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.creditorsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.creditorsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.creditorsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.creditorsbut.Image = CType(resources.GetObject("creditorsbut.Image"), System.Drawing.Image)
        Me.creditorsbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.creditorsbut.Location = New System.Drawing.Point(282, 11)
        Me.creditorsbut.Name = "creditorsbut"
        Me.creditorsbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.creditorsbut.Size = New System.Drawing.Size(34, 32)
        Me.creditorsbut.TabIndex = 10
        Me.creditorsbut.Tag = "Click to load Creditor module"
        Me.creditorsbut.UseVisualStyleBackColor = False
        '
        'abkbut
        '
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.abkbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.abkbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.abkbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"), System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(194, 11)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.abkbut.Size = New System.Drawing.Size(34, 32)
        Me.abkbut.TabIndex = 6
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = False
        '
        'calcubut
        '
        Me.calcubut.BackColor = System.Drawing.Color.Transparent
        Me.calcubut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.calcubut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.calcubut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.calcubut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.calcubut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.calcubut.Image = CType(resources.GetObject("calcubut.Image"), System.Drawing.Image)
        Me.calcubut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.calcubut.Location = New System.Drawing.Point(370, 11)
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.calcubut.Size = New System.Drawing.Size(34, 32)
        Me.calcubut.TabIndex = 9
        Me.calcubut.Tag = "Click to load the Calculator module"
        Me.calcubut.UseVisualStyleBackColor = False
        '
        'lettbut
        '
        Me.lettbut.BackColor = System.Drawing.Color.Transparent
        Me.lettbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lettbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.lettbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lettbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lettbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettbut.Image = CType(resources.GetObject("lettbut.Image"), System.Drawing.Image)
        Me.lettbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lettbut.Location = New System.Drawing.Point(326, 11)
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Size = New System.Drawing.Size(34, 32)
        Me.lettbut.TabIndex = 8
        Me.lettbut.Tag = "Click to load the Letter Head Designer module"
        Me.lettbut.UseVisualStyleBackColor = False
        '
        'pointbut
        '
        Me.pointbut.BackColor = System.Drawing.Color.Transparent
        Me.pointbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pointbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.pointbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pointbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pointbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pointbut.Image = CType(resources.GetObject("pointbut.Image"), System.Drawing.Image)
        Me.pointbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pointbut.Location = New System.Drawing.Point(238, 11)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pointbut.Size = New System.Drawing.Size(34, 32)
        Me.pointbut.TabIndex = 5
        Me.pointbut.Tag = "Click to load the Point of Sale module"
        Me.pointbut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.invbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.invbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.invbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invbut.Location = New System.Drawing.Point(150, 11)
        Me.invbut.Name = "invbut"
        Me.invbut.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.invbut.Size = New System.Drawing.Size(34, 32)
        Me.invbut.TabIndex = 4
        Me.invbut.Tag = "Click to load the Invoice Book Module"
        Me.invbut.UseVisualStyleBackColor = False
        '
        'pricebut
        '
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.pricebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pricebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pricebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"), System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(106, 11)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(34, 32)
        Me.pricebut.TabIndex = 3
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = False
        '
        'phonebut
        '
        Me.phonebut.BackColor = System.Drawing.Color.Transparent
        Me.phonebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phonebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.phonebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.phonebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.phonebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.phonebut.Image = CType(resources.GetObject("phonebut.Image"), System.Drawing.Image)
        Me.phonebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.phonebut.Location = New System.Drawing.Point(62, 11)
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.phonebut.Size = New System.Drawing.Size(34, 32)
        Me.phonebut.TabIndex = 1
        Me.phonebut.Tag = "Click to load the Phone Book module"
        Me.phonebut.UseVisualStyleBackColor = False
        '
        'diraybut
        '
        Me.diraybut.BackColor = System.Drawing.Color.Transparent
        Me.diraybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.diraybut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.diraybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.diraybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.diraybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.diraybut.Image = CType(resources.GetObject("diraybut.Image"), System.Drawing.Image)
        Me.diraybut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.diraybut.Location = New System.Drawing.Point(18, 11)
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.diraybut.Size = New System.Drawing.Size(34, 32)
        Me.diraybut.TabIndex = 0
        Me.diraybut.Tag = "Click to load the Diary module"
        Me.diraybut.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(488, 42)
        Me.PictureBox1.MaximumSize = New System.Drawing.Size(254, 325)
        Me.PictureBox1.MinimumSize = New System.Drawing.Size(254, 325)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox1.Size = New System.Drawing.Size(254, 325)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Click Picture to Load last Order in the current Book."
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.addbut.Location = New System.Drawing.Point(170, 42)
        Me.addbut.Name = "addbut"
        Me.addbut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.addbut.Size = New System.Drawing.Size(287, 46)
        Me.addbut.TabIndex = 0
        Me.addbut.Tag = "Click to make a New Order OR Add/Edit Suppliers"
        Me.addbut.Text = "   &1  Make a New Order or Edit Supplier list"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.addbut.UseCompatibleTextRendering = True
        Me.addbut.UseVisualStyleBackColor = False
        '
        'listallbut
        '
        Me.listallbut.BackColor = System.Drawing.Color.Transparent
        Me.listallbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listallbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.listallbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.listallbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.listallbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listallbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listallbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listallbut.Image = CType(resources.GetObject("listallbut.Image"), System.Drawing.Image)
        Me.listallbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.listallbut.Location = New System.Drawing.Point(170, 154)
        Me.listallbut.Name = "listallbut"
        Me.listallbut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.listallbut.Size = New System.Drawing.Size(287, 46)
        Me.listallbut.TabIndex = 2
        Me.listallbut.Tag = "Click to list and find Orders"
        Me.listallbut.Text = "   &3  List and find Orders"
        Me.listallbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.listallbut.UseVisualStyleBackColor = False
        '
        'setupPanel
        '
        Me.setupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupPanel.BackgroundImage = CType(resources.GetObject("setupPanel.BackgroundImage"), System.Drawing.Image)
        Me.setupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupPanel.Controls.Add(Me.STaxBox)
        Me.setupPanel.Controls.Add(Me.Label30)
        Me.setupPanel.Controls.Add(Me.defaultTaxBox)
        Me.setupPanel.Controls.Add(Me.SoundCk)
        Me.setupPanel.Controls.Add(Me.DelLastInvbut)
        Me.setupPanel.Controls.Add(Me.loadLastBut)
        Me.setupPanel.Controls.Add(Me.PrintSetBut)
        Me.setupPanel.Controls.Add(Me.okBut)
        Me.setupPanel.Controls.Add(Me.lettHeadBut)
        Me.setupPanel.Controls.Add(Me.CodeOnInvCk)
        Me.setupPanel.Controls.Add(Me.SpareOnInvCk)
        Me.setupPanel.Controls.Add(Me.CodeBox)
        Me.setupPanel.Controls.Add(Me.SpareBox)
        Me.setupPanel.Controls.Add(Me.Label45)
        Me.setupPanel.Controls.Add(Me.Label46)
        Me.setupPanel.Controls.Add(Me.AutoTaxRateCk)
        Me.setupPanel.Controls.Add(Me.TotInvBox)
        Me.setupPanel.Controls.Add(Me.FourDecCk)
        Me.setupPanel.Controls.Add(Me.FiveCentCk)
        Me.setupPanel.Controls.Add(Me.GstCk)
        Me.setupPanel.Controls.Add(Me.Label38)
        Me.setupPanel.Controls.Add(Me.OverdueBox)
        Me.setupPanel.Controls.Add(Me.Label37)
        Me.setupPanel.Controls.Add(Me.PaidBox)
        Me.setupPanel.Controls.Add(Me.notpaidBox)
        Me.setupPanel.Controls.Add(Me.Label34)
        Me.setupPanel.Controls.Add(Me.Label35)
        Me.setupPanel.Controls.Add(Me.noteBox2)
        Me.setupPanel.Controls.Add(Me.noteBox1)
        Me.setupPanel.Controls.Add(Me.Label27)
        Me.setupPanel.Controls.Add(Me.Label26)
        Me.setupPanel.Controls.Add(Me.emailCk)
        Me.setupPanel.Controls.Add(Me.Label7)
        Me.setupPanel.Controls.Add(Me.Label6)
        Me.setupPanel.Controls.Add(Me.Label5)
        Me.setupPanel.Controls.Add(Me.Label4)
        Me.setupPanel.Controls.Add(Me.Label3)
        Me.setupPanel.Location = New System.Drawing.Point(4, 264)
        Me.setupPanel.Name = "setupPanel"
        Me.setupPanel.Size = New System.Drawing.Size(924, 541)
        Me.setupPanel.TabIndex = 12
        Me.setupPanel.Tag = "GarroNex Software  00 00000000    info@example.example"
        '
        'STaxBox
        '
        Me.STaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STaxBox.Location = New System.Drawing.Point(144, 92)
        Me.STaxBox.MaxLength = 60
        Me.STaxBox.Name = "STaxBox"
        Me.STaxBox.Size = New System.Drawing.Size(157, 21)
        Me.STaxBox.TabIndex = 108
        Me.STaxBox.Tag = "Enter a Sales Tax number if you can clam sales tax exemption"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(29, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(109, 15)
        Me.Label30.TabIndex = 107
        Me.Label30.Text = "Sales Tax Number"
        '
        'defaultTaxBox
        '
        Me.defaultTaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultTaxBox.Location = New System.Drawing.Point(236, 122)
        Me.defaultTaxBox.MaxLength = 4
        Me.defaultTaxBox.Name = "defaultTaxBox"
        Me.defaultTaxBox.Size = New System.Drawing.Size(41, 21)
        Me.defaultTaxBox.TabIndex = 3
        Me.defaultTaxBox.Tag = "Enter the number of days old to show paid Orders on Statements."
        Me.defaultTaxBox.Text = "10"
        Me.defaultTaxBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SoundCk
        '
        Me.SoundCk.AutoSize = True
        Me.SoundCk.BackColor = System.Drawing.Color.Transparent
        Me.SoundCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoundCk.Location = New System.Drawing.Point(29, 247)
        Me.SoundCk.Name = "SoundCk"
        Me.SoundCk.Size = New System.Drawing.Size(117, 19)
        Me.SoundCk.TabIndex = 10
        Me.SoundCk.Tag = "Tick to Turn Sounds Off."
        Me.SoundCk.Text = "Turn Sounds Off."
        Me.SoundCk.UseVisualStyleBackColor = False
        '
        'DelLastInvbut
        '
        Me.DelLastInvbut.BackColor = System.Drawing.Color.Transparent
        Me.DelLastInvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelLastInvbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.DelLastInvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.DelLastInvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.DelLastInvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DelLastInvbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelLastInvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelLastInvbut.Image = CType(resources.GetObject("DelLastInvbut.Image"), System.Drawing.Image)
        Me.DelLastInvbut.Location = New System.Drawing.Point(456, 442)
        Me.DelLastInvbut.Name = "DelLastInvbut"
        Me.DelLastInvbut.Size = New System.Drawing.Size(100, 70)
        Me.DelLastInvbut.TabIndex = 35
        Me.DelLastInvbut.Tag = "Click to Delete the a Order from the Program."
        Me.DelLastInvbut.Text = "&Delete a Order"
        Me.DelLastInvbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DelLastInvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DelLastInvbut.UseVisualStyleBackColor = False
        '
        'loadLastBut
        '
        Me.loadLastBut.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.loadLastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadLastBut.Image = CType(resources.GetObject("loadLastBut.Image"), System.Drawing.Image)
        Me.loadLastBut.Location = New System.Drawing.Point(343, 442)
        Me.loadLastBut.Name = "loadLastBut"
        Me.loadLastBut.Size = New System.Drawing.Size(100, 70)
        Me.loadLastBut.TabIndex = 36
        Me.loadLastBut.Tag = "Click to Load the last saved settings, this will change the settings in all secti" & _
            "ons of BW.  "
        Me.loadLastBut.Text = "&Load Last Saved Settings"
        Me.loadLastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut.UseVisualStyleBackColor = False
        '
        'PrintSetBut
        '
        Me.PrintSetBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.PrintSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintSetBut.Image = CType(resources.GetObject("PrintSetBut.Image"), System.Drawing.Image)
        Me.PrintSetBut.Location = New System.Drawing.Point(682, 442)
        Me.PrintSetBut.Name = "PrintSetBut"
        Me.PrintSetBut.Size = New System.Drawing.Size(100, 70)
        Me.PrintSetBut.TabIndex = 33
        Me.PrintSetBut.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut.Text = "Pri&nter Setup"
        Me.PrintSetBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut.UseVisualStyleBackColor = False
        '
        'okBut
        '
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(795, 442)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(100, 70)
        Me.okBut.TabIndex = 32
        Me.okBut.Tag = "Click to return to main screen and save. "
        Me.okBut.Text = "&Ok Save"
        Me.okBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'lettHeadBut
        '
        Me.lettHeadBut.BackColor = System.Drawing.Color.Transparent
        Me.lettHeadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lettHeadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lettHeadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettHeadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettHeadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lettHeadBut.Image = CType(resources.GetObject("lettHeadBut.Image"), System.Drawing.Image)
        Me.lettHeadBut.Location = New System.Drawing.Point(569, 442)
        Me.lettHeadBut.Name = "lettHeadBut"
        Me.lettHeadBut.Size = New System.Drawing.Size(100, 70)
        Me.lettHeadBut.TabIndex = 34
        Me.lettHeadBut.Tag = "Click to show  and edit your letter head."
        Me.lettHeadBut.Text = "Letter &Head"
        Me.lettHeadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lettHeadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lettHeadBut.UseVisualStyleBackColor = False
        '
        'CodeOnInvCk
        '
        Me.CodeOnInvCk.AutoSize = True
        Me.CodeOnInvCk.BackColor = System.Drawing.Color.Transparent
        Me.CodeOnInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeOnInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeOnInvCk.Location = New System.Drawing.Point(155, 375)
        Me.CodeOnInvCk.Name = "CodeOnInvCk"
        Me.CodeOnInvCk.Size = New System.Drawing.Size(163, 19)
        Me.CodeOnInvCk.TabIndex = 22
        Me.CodeOnInvCk.Tag = "Tick to Print the code field on the Order ect."
        Me.CodeOnInvCk.Text = "Print Code field on forms."
        Me.CodeOnInvCk.UseVisualStyleBackColor = False
        '
        'SpareOnInvCk
        '
        Me.SpareOnInvCk.AutoSize = True
        Me.SpareOnInvCk.BackColor = System.Drawing.Color.Transparent
        Me.SpareOnInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareOnInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SpareOnInvCk.Location = New System.Drawing.Point(155, 310)
        Me.SpareOnInvCk.Name = "SpareOnInvCk"
        Me.SpareOnInvCk.Size = New System.Drawing.Size(167, 19)
        Me.SpareOnInvCk.TabIndex = 19
        Me.SpareOnInvCk.Tag = "Tick to Print the code field on the Order ect."
        Me.SpareOnInvCk.Text = "Print Spare field on forms."
        Me.SpareOnInvCk.UseVisualStyleBackColor = False
        '
        'CodeBox
        '
        Me.CodeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeBox.Location = New System.Drawing.Point(155, 347)
        Me.CodeBox.MaxLength = 60
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(157, 21)
        Me.CodeBox.TabIndex = 21
        Me.CodeBox.Tag = "Enter a new Name for the Code field if you wish to rename the field."
        '
        'SpareBox
        '
        Me.SpareBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareBox.Location = New System.Drawing.Point(155, 283)
        Me.SpareBox.MaxLength = 60
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(157, 21)
        Me.SpareBox.TabIndex = 18
        Me.SpareBox.Tag = "Enter a new Name for the Spare field if you wish to rename the field."
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(29, 350)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(113, 15)
        Me.Label45.TabIndex = 20
        Me.Label45.Text = "Rename Code field"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(29, 286)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(124, 15)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Rename Spare Field."
        '
        'AutoTaxRateCk
        '
        Me.AutoTaxRateCk.AutoSize = True
        Me.AutoTaxRateCk.BackColor = System.Drawing.Color.Transparent
        Me.AutoTaxRateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTaxRateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AutoTaxRateCk.Location = New System.Drawing.Point(29, 124)
        Me.AutoTaxRateCk.Name = "AutoTaxRateCk"
        Me.AutoTaxRateCk.Size = New System.Drawing.Size(350, 19)
        Me.AutoTaxRateCk.TabIndex = 2
        Me.AutoTaxRateCk.Tag = "Tick to Automatically put Tax rate in Tax column if a Rate is not typed in, You m" & _
            "ust enter 0 for No GST. "
        Me.AutoTaxRateCk.Text = "Automatically put Default Tax rate                  in Tax column.   "
        Me.AutoTaxRateCk.UseVisualStyleBackColor = False
        '
        'TotInvBox
        '
        Me.TotInvBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotInvBox.Location = New System.Drawing.Point(30, 34)
        Me.TotInvBox.MaxLength = 4
        Me.TotInvBox.Name = "TotInvBox"
        Me.TotInvBox.Size = New System.Drawing.Size(60, 21)
        Me.TotInvBox.TabIndex = 0
        Me.TotInvBox.Tag = "Cick to enter any message you would like to print on your remittance."
        '
        'FourDecCk
        '
        Me.FourDecCk.AutoSize = True
        Me.FourDecCk.BackColor = System.Drawing.Color.Transparent
        Me.FourDecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourDecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FourDecCk.Location = New System.Drawing.Point(29, 217)
        Me.FourDecCk.Name = "FourDecCk"
        Me.FourDecCk.Size = New System.Drawing.Size(293, 19)
        Me.FourDecCk.TabIndex = 6
        Me.FourDecCk.Tag = "Tick to Total ExTax Amounts to 4 decimal places .  Always Tick with G.S.T.)"
        Me.FourDecCk.Text = "Total ExTax to 4 decimal places (Tick with G.S.T.)"
        Me.FourDecCk.UseVisualStyleBackColor = False
        '
        'FiveCentCk
        '
        Me.FiveCentCk.AutoSize = True
        Me.FiveCentCk.BackColor = System.Drawing.Color.Transparent
        Me.FiveCentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FiveCentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FiveCentCk.Location = New System.Drawing.Point(29, 186)
        Me.FiveCentCk.Name = "FiveCentCk"
        Me.FiveCentCk.Size = New System.Drawing.Size(147, 19)
        Me.FiveCentCk.TabIndex = 5
        Me.FiveCentCk.Tag = "Tick to Round the total of the Order to 5 cents."
        Me.FiveCentCk.Text = "Round total to 5 cents."
        Me.FiveCentCk.UseVisualStyleBackColor = False
        '
        'GstCk
        '
        Me.GstCk.AutoSize = True
        Me.GstCk.BackColor = System.Drawing.Color.Transparent
        Me.GstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GstCk.Location = New System.Drawing.Point(30, 65)
        Me.GstCk.Name = "GstCk"
        Me.GstCk.Size = New System.Drawing.Size(219, 19)
        Me.GstCk.TabIndex = 1
        Me.GstCk.Tag = "Tick to use G.S.T = Tax on sell Price OR Untick for Sales Tax = Tax on Buy Price"
        Me.GstCk.Text = "G.S.Tax    OR   Untick for Tax Sales."
        Me.GstCk.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(96, 37)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(165, 15)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "Orders Per Book  100 - 9999 "
        '
        'OverdueBox
        '
        Me.OverdueBox.AcceptsReturn = True
        Me.OverdueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverdueBox.Location = New System.Drawing.Point(486, 197)
        Me.OverdueBox.MaxLength = 60
        Me.OverdueBox.Name = "OverdueBox"
        Me.OverdueBox.Size = New System.Drawing.Size(411, 21)
        Me.OverdueBox.TabIndex = 29
        Me.OverdueBox.Tag = "Cick to enter any message you would like to print on your remittance."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(394, 200)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(87, 15)
        Me.Label37.TabIndex = 101
        Me.Label37.Text = "Overdue Order"
        '
        'PaidBox
        '
        Me.PaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidBox.Location = New System.Drawing.Point(486, 156)
        Me.PaidBox.MaxLength = 60
        Me.PaidBox.Name = "PaidBox"
        Me.PaidBox.Size = New System.Drawing.Size(411, 21)
        Me.PaidBox.TabIndex = 28
        Me.PaidBox.Tag = "Cick to enter a 2nd message you would like to print on your remittance."
        '
        'notpaidBox
        '
        Me.notpaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notpaidBox.Location = New System.Drawing.Point(486, 115)
        Me.notpaidBox.MaxLength = 60
        Me.notpaidBox.Name = "notpaidBox"
        Me.notpaidBox.Size = New System.Drawing.Size(411, 21)
        Me.notpaidBox.TabIndex = 25
        Me.notpaidBox.Tag = "Cick to enter any message you would like to print on your remittance."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(395, 159)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 15)
        Me.Label34.TabIndex = 98
        Me.Label34.Text = "Filled Order"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(390, 118)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(93, 15)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "Order Not Filled"
        '
        'noteBox2
        '
        Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox2.Location = New System.Drawing.Point(486, 74)
        Me.noteBox2.MaxLength = 60
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(411, 21)
        Me.noteBox2.TabIndex = 24
        Me.noteBox2.Tag = "Cick to enter a 2nd message you would like to print on your remittance."
        '
        'noteBox1
        '
        Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox1.Location = New System.Drawing.Point(486, 33)
        Me.noteBox1.MaxLength = 60
        Me.noteBox1.Name = "noteBox1"
        Me.noteBox1.Size = New System.Drawing.Size(411, 21)
        Me.noteBox1.TabIndex = 23
        Me.noteBox1.Tag = "Cick to enter any message you would like to print on your remittance."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(390, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Message No 2."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(390, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Message No 1."
        '
        'emailCk
        '
        Me.emailCk.AutoSize = True
        Me.emailCk.BackColor = System.Drawing.Color.Transparent
        Me.emailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailCk.Location = New System.Drawing.Point(29, 155)
        Me.emailCk.Name = "emailCk"
        Me.emailCk.Size = New System.Drawing.Size(214, 19)
        Me.emailCk.TabIndex = 4
        Me.emailCk.Tag = "Click to use Microsoft Outlook to email rather than GarroNex internal emailer"
        Me.emailCk.Text = "Email using Outlook not GarroNex "
        Me.emailCk.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(373, 2)
        Me.Label7.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(552, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(375, 2)
        Me.Label6.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 539)
        Me.Label5.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(922, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 539)
        Me.Label4.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 539)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(924, 2)
        Me.Label3.TabIndex = 20
        '
        'TotalPanel
        '
        Me.TotalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TotalPanel.BackgroundImage = CType(resources.GetObject("TotalPanel.BackgroundImage"), System.Drawing.Image)
        Me.TotalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TotalPanel.Controls.Add(Me.bOrdCk)
        Me.TotalPanel.Controls.Add(Me.toNumBox)
        Me.TotalPanel.Controls.Add(Me.LoadingLabel)
        Me.TotalPanel.Controls.Add(Me.TotalsTopLabel)
        Me.TotalPanel.Controls.Add(Me.jobCk)
        Me.TotalPanel.Controls.Add(Me.Label55)
        Me.TotalPanel.Controls.Add(Me.Panel2)
        Me.TotalPanel.Controls.Add(Me.FromNumBox)
        Me.TotalPanel.Controls.Add(Me.Label51)
        Me.TotalPanel.Controls.Add(Me.PreToTotBox)
        Me.TotalPanel.Controls.Add(Me.salesCk)
        Me.TotalPanel.Controls.Add(Me.salesCombo)
        Me.TotalPanel.Controls.Add(Me.UserLabel)
        Me.TotalPanel.Controls.Add(Me.jobLabel)
        Me.TotalPanel.Controls.Add(Me.TotalsPanel)
        Me.TotalPanel.Controls.Add(Me.listBut)
        Me.TotalPanel.Controls.Add(Me.printBut)
        Me.TotalPanel.Controls.Add(Me.ExittotBut)
        Me.TotalPanel.Controls.Add(Me.Label17)
        Me.TotalPanel.Controls.Add(Me.Label14)
        Me.TotalPanel.Controls.Add(Me.Label15)
        Me.TotalPanel.Controls.Add(Me.Label12)
        Me.TotalPanel.Controls.Add(Me.Label13)
        Me.TotalPanel.Controls.Add(Me.Panel1)
        Me.TotalPanel.Location = New System.Drawing.Point(149, 140)
        Me.TotalPanel.Name = "TotalPanel"
        Me.TotalPanel.Size = New System.Drawing.Size(924, 565)
        Me.TotalPanel.TabIndex = 13
        Me.TotalPanel.Tag = "GarroNex Software  00 00000000    info@example.example"
        '
        'bOrdCk
        '
        Me.bOrdCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.bOrdCk.Checked = True
        Me.bOrdCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.bOrdCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bOrdCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bOrdCk.Location = New System.Drawing.Point(483, 65)
        Me.bOrdCk.Name = "bOrdCk"
        Me.bOrdCk.Size = New System.Drawing.Size(325, 29)
        Me.bOrdCk.TabIndex = 210
        Me.bOrdCk.Text = "Sho&w Totals for Orders only "
        Me.bOrdCk.UseVisualStyleBackColor = False
        '
        'toNumBox
        '
        Me.toNumBox.BackColor = System.Drawing.Color.White
        Me.toNumBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toNumBox.Location = New System.Drawing.Point(736, 204)
        Me.toNumBox.MaxLength = 4
        Me.toNumBox.Name = "toNumBox"
        Me.toNumBox.Size = New System.Drawing.Size(59, 22)
        Me.toNumBox.TabIndex = 209
        Me.toNumBox.Tag = "Enter the Order number to total to."
        Me.toNumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.Lime
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(324, 532)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(349, 94)
        Me.LoadingLabel.TabIndex = 208
        Me.LoadingLabel.Text = "Adding Totals"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'TotalsTopLabel
        '
        Me.TotalsTopLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalsTopLabel.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalsTopLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalsTopLabel.Location = New System.Drawing.Point(39, 23)
        Me.TotalsTopLabel.Name = "TotalsTopLabel"
        Me.TotalsTopLabel.Size = New System.Drawing.Size(848, 25)
        Me.TotalsTopLabel.TabIndex = 193
        Me.TotalsTopLabel.Text = "ORDER TOTALS"
        Me.TotalsTopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'jobCk
        '
        Me.jobCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.jobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobCk.Location = New System.Drawing.Point(483, 90)
        Me.jobCk.Name = "jobCk"
        Me.jobCk.Size = New System.Drawing.Size(267, 25)
        Me.jobCk.TabIndex = 207
        Me.jobCk.Text = "Show Totals for &Returns only"
        Me.jobCk.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(465, 60)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(14, 10, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(369, 60)
        Me.Label55.TabIndex = 206
        Me.Label55.Tag = "This Field is renamable in setup"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel2.Controls.Add(Me.SpareOpt)
        Me.Panel2.Controls.Add(Me.noFindOpt)
        Me.Panel2.Controls.Add(Me.JobOpt)
        Me.Panel2.Controls.Add(Me.CodeOpt)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.FindBox)
        Me.Panel2.Location = New System.Drawing.Point(465, 395)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(369, 107)
        Me.Panel2.TabIndex = 205
        '
        'SpareOpt
        '
        Me.SpareOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SpareOpt.Location = New System.Drawing.Point(192, 40)
        Me.SpareOpt.Name = "SpareOpt"
        Me.SpareOpt.Size = New System.Drawing.Size(164, 20)
        Me.SpareOpt.TabIndex = 206
        Me.SpareOpt.Tag = "Select this option to search in this field."
        Me.SpareOpt.Text = "Find in Spare Field"
        Me.SpareOpt.UseVisualStyleBackColor = True
        '
        'noFindOpt
        '
        Me.noFindOpt.AutoSize = True
        Me.noFindOpt.Checked = True
        Me.noFindOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noFindOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noFindOpt.Location = New System.Drawing.Point(18, 14)
        Me.noFindOpt.Name = "noFindOpt"
        Me.noFindOpt.Size = New System.Drawing.Size(137, 20)
        Me.noFindOpt.TabIndex = 205
        Me.noFindOpt.TabStop = True
        Me.noFindOpt.Tag = "S&elect this option to not search in the 3 fields listed."
        Me.noFindOpt.Text = "No Text Searc&hing"
        Me.noFindOpt.UseVisualStyleBackColor = True
        '
        'JobOpt
        '
        Me.JobOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JobOpt.Location = New System.Drawing.Point(192, 14)
        Me.JobOpt.Name = "JobOpt"
        Me.JobOpt.Size = New System.Drawing.Size(164, 20)
        Me.JobOpt.TabIndex = 204
        Me.JobOpt.Tag = "Select this option to search in this field."
        Me.JobOpt.Text = "Find in Job Number"
        Me.JobOpt.UseVisualStyleBackColor = True
        '
        'CodeOpt
        '
        Me.CodeOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeOpt.Location = New System.Drawing.Point(18, 40)
        Me.CodeOpt.Name = "CodeOpt"
        Me.CodeOpt.Size = New System.Drawing.Size(164, 20)
        Me.CodeOpt.TabIndex = 203
        Me.CodeOpt.Tag = "Select this option to search in this field."
        Me.CodeOpt.Text = "Find in Code Field  "
        Me.CodeOpt.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(15, 69)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(136, 18)
        Me.Label54.TabIndex = 202
        Me.Label54.Text = "Enter Data to Find "
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FindBox
        '
        Me.FindBox.BackColor = System.Drawing.Color.White
        Me.FindBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindBox.Location = New System.Drawing.Point(155, 66)
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(176, 22)
        Me.FindBox.TabIndex = 172
        Me.FindBox.Tag = "Enter the text to search for in the above fields."
        Me.FindBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FromNumBox
        '
        Me.FromNumBox.AcceptsReturn = True
        Me.FromNumBox.BackColor = System.Drawing.Color.White
        Me.FromNumBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromNumBox.Location = New System.Drawing.Point(639, 204)
        Me.FromNumBox.MaxLength = 4
        Me.FromNumBox.Name = "FromNumBox"
        Me.FromNumBox.Size = New System.Drawing.Size(59, 22)
        Me.FromNumBox.TabIndex = 197
        Me.FromNumBox.Tag = "Enter the first Order number to start totaling from."
        Me.FromNumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(465, 190)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(35, 17, 0, 0)
        Me.Label51.Size = New System.Drawing.Size(369, 48)
        Me.Label51.TabIndex = 198
        Me.Label51.Tag = "This Field is renamable in setup"
        Me.Label51.Text = "From Order Number                             To"
        '
        'PreToTotBox
        '
        Me.PreToTotBox.BackColor = System.Drawing.Color.White
        Me.PreToTotBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PreToTotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreToTotBox.Location = New System.Drawing.Point(755, 145)
        Me.PreToTotBox.MaxLength = 1
        Me.PreToTotBox.Name = "PreToTotBox"
        Me.PreToTotBox.Size = New System.Drawing.Size(40, 22)
        Me.PreToTotBox.TabIndex = 171
        Me.PreToTotBox.Tag = "Enter the  Book Prefix to total."
        Me.PreToTotBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'salesCk
        '
        Me.salesCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.salesCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.salesCk.Location = New System.Drawing.Point(483, 253)
        Me.salesCk.Name = "salesCk"
        Me.salesCk.Size = New System.Drawing.Size(161, 42)
        Me.salesCk.TabIndex = 182
        Me.salesCk.Tag = "Tick if you wish to total Orders for a selected sales person"
        Me.salesCk.Text = "For Sales Person Only"
        Me.salesCk.UseVisualStyleBackColor = False
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(644, 262)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(165, 24)
        Me.salesCombo.TabIndex = 176
        Me.salesCombo.Tag = "Select the sales person from this list."
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel.Location = New System.Drawing.Point(465, 250)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.UserLabel.Size = New System.Drawing.Size(369, 48)
        Me.UserLabel.TabIndex = 181
        Me.UserLabel.Tag = "This Field is renamable in setup"
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'jobLabel
        '
        Me.jobLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.jobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.jobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobLabel.Location = New System.Drawing.Point(465, 131)
        Me.jobLabel.Name = "jobLabel"
        Me.jobLabel.Padding = New System.Windows.Forms.Padding(35, 17, 0, 0)
        Me.jobLabel.Size = New System.Drawing.Size(369, 48)
        Me.jobLabel.TabIndex = 175
        Me.jobLabel.Tag = "This Field is renamable in setup"
        Me.jobLabel.Text = "Select the Order Book to Add Totals in."
        '
        'TotalsPanel
        '
        Me.TotalsPanel.BackColor = System.Drawing.Color.Transparent
        Me.TotalsPanel.Controls.Add(Me.Label31)
        Me.TotalsPanel.Controls.Add(Me.Label133)
        Me.TotalsPanel.Controls.Add(Me.Label132)
        Me.TotalsPanel.Controls.Add(Me.Label131)
        Me.TotalsPanel.Controls.Add(Me.Label130)
        Me.TotalsPanel.Controls.Add(Me.Label129)
        Me.TotalsPanel.Controls.Add(Me.Label128)
        Me.TotalsPanel.Controls.Add(Me.Label127)
        Me.TotalsPanel.Controls.Add(Me.TotCostLabel)
        Me.TotalsPanel.Controls.Add(Me.TotMarkExLabel)
        Me.TotalsPanel.Controls.Add(Me.ExTaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.InvTotLabel)
        Me.TotalsPanel.Controls.Add(Me.PartPaidLabel)
        Me.TotalsPanel.Controls.Add(Me.TaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.OStandingLabel)
        Me.TotalsPanel.Location = New System.Drawing.Point(62, 70)
        Me.TotalsPanel.Name = "TotalsPanel"
        Me.TotalsPanel.Size = New System.Drawing.Size(323, 341)
        Me.TotalsPanel.TabIndex = 170
        Me.TotalsPanel.Tag = "Help Box."
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(12, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(305, 25)
        Me.Label31.TabIndex = 194
        Me.Label31.Text = "TOTALS"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(13, 287)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(127, 19)
        Me.Label133.TabIndex = 190
        Me.Label133.Text = "NOT FILLED TOTAL"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(19, 247)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(121, 19)
        Me.Label132.TabIndex = 189
        Me.Label132.Text = "AMOUNT FILLED"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(16, 205)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(124, 19)
        Me.Label131.TabIndex = 188
        Me.Label131.Text = "FULL TOTAL"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(19, 163)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(121, 19)
        Me.Label130.TabIndex = 187
        Me.Label130.Text = "Tax Total"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(19, 131)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(121, 19)
        Me.Label129.TabIndex = 186
        Me.Label129.Text = "Extax Total "
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(19, 93)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(121, 19)
        Me.Label128.TabIndex = 185
        Me.Label128.Text = "Freight Cost"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(19, 60)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(121, 19)
        Me.Label127.TabIndex = 184
        Me.Label127.Text = "Parts Cost"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TotCostLabel
        '
        Me.TotCostLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TotCostLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TotCostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotCostLabel.Location = New System.Drawing.Point(146, 60)
        Me.TotCostLabel.Name = "TotCostLabel"
        Me.TotCostLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TotCostLabel.Size = New System.Drawing.Size(156, 21)
        Me.TotCostLabel.TabIndex = 176
        Me.TotCostLabel.Text = "$0.00"
        Me.TotCostLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotMarkExLabel
        '
        Me.TotMarkExLabel.BackColor = System.Drawing.Color.Lavender
        Me.TotMarkExLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TotMarkExLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotMarkExLabel.Location = New System.Drawing.Point(146, 93)
        Me.TotMarkExLabel.Name = "TotMarkExLabel"
        Me.TotMarkExLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TotMarkExLabel.Size = New System.Drawing.Size(156, 21)
        Me.TotMarkExLabel.TabIndex = 172
        Me.TotMarkExLabel.Text = "$0.00"
        Me.TotMarkExLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExTaxTotLabel
        '
        Me.ExTaxTotLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExTaxTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExTaxTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExTaxTotLabel.Location = New System.Drawing.Point(146, 128)
        Me.ExTaxTotLabel.Name = "ExTaxTotLabel"
        Me.ExTaxTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ExTaxTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.ExTaxTotLabel.TabIndex = 170
        Me.ExTaxTotLabel.Text = "$0.00"
        Me.ExTaxTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InvTotLabel
        '
        Me.InvTotLabel.BackColor = System.Drawing.Color.White
        Me.InvTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InvTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvTotLabel.Location = New System.Drawing.Point(146, 202)
        Me.InvTotLabel.Name = "InvTotLabel"
        Me.InvTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.InvTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.InvTotLabel.TabIndex = 169
        Me.InvTotLabel.Text = "$0.00"
        Me.InvTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartPaidLabel
        '
        Me.PartPaidLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PartPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PartPaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPaidLabel.Location = New System.Drawing.Point(146, 244)
        Me.PartPaidLabel.Name = "PartPaidLabel"
        Me.PartPaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.PartPaidLabel.Size = New System.Drawing.Size(156, 21)
        Me.PartPaidLabel.TabIndex = 168
        Me.PartPaidLabel.Text = "$0.00"
        Me.PartPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TaxTotLabel
        '
        Me.TaxTotLabel.BackColor = System.Drawing.Color.LavenderBlush
        Me.TaxTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TaxTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxTotLabel.Location = New System.Drawing.Point(146, 161)
        Me.TaxTotLabel.Name = "TaxTotLabel"
        Me.TaxTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TaxTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.TaxTotLabel.TabIndex = 167
        Me.TaxTotLabel.Text = "$0.00"
        Me.TaxTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OStandingLabel
        '
        Me.OStandingLabel.BackColor = System.Drawing.Color.Salmon
        Me.OStandingLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OStandingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OStandingLabel.Location = New System.Drawing.Point(146, 284)
        Me.OStandingLabel.Name = "OStandingLabel"
        Me.OStandingLabel.Size = New System.Drawing.Size(156, 21)
        Me.OStandingLabel.TabIndex = 165
        Me.OStandingLabel.Text = "$0.00"
        Me.OStandingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'listBut
        '
        Me.listBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listBut.BackColor = System.Drawing.Color.Transparent
        Me.listBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.listBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listBut.Image = CType(resources.GetObject("listBut.Image"), System.Drawing.Image)
        Me.listBut.Location = New System.Drawing.Point(309, 432)
        Me.listBut.Name = "listBut"
        Me.listBut.Size = New System.Drawing.Size(111, 68)
        Me.listBut.TabIndex = 4
        Me.listBut.Tag = "Click to Total Orders as per the option set on screen."
        Me.listBut.Text = "T&otal as Selected"
        Me.listBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listBut.UseCompatibleTextRendering = True
        Me.listBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(174, 432)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(111, 68)
        Me.printBut.TabIndex = 3
        Me.printBut.Tag = "Click to Print Total as per Screen"
        Me.printBut.Text = "Pri&nt Totals"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'ExittotBut
        '
        Me.ExittotBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExittotBut.BackColor = System.Drawing.Color.Transparent
        Me.ExittotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExittotBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ExittotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExittotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ExittotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExittotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExittotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExittotBut.Image = CType(resources.GetObject("ExittotBut.Image"), System.Drawing.Image)
        Me.ExittotBut.Location = New System.Drawing.Point(39, 432)
        Me.ExittotBut.Name = "ExittotBut"
        Me.ExittotBut.Size = New System.Drawing.Size(111, 68)
        Me.ExittotBut.TabIndex = 0
        Me.ExittotBut.Tag = "Click to return to Main Order menu"
        Me.ExittotBut.Text = "E&xit"
        Me.ExittotBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExittotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExittotBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 2)
        Me.Label17.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.OliveDrab
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(922, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 563)
        Me.Label14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.OliveDrab
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label15.Location = New System.Drawing.Point(2, 563)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(922, 2)
        Me.Label15.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(367, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(563, 2)
        Me.Label12.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 565)
        Me.Label13.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel1.Controls.Add(Me.datesetPanel)
        Me.Panel1.Controls.Add(Me.noDateOpt)
        Me.Panel1.Controls.Add(Me.YOpt)
        Me.Panel1.Controls.Add(Me.MYOpt)
        Me.Panel1.Location = New System.Drawing.Point(465, 310)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 73)
        Me.Panel1.TabIndex = 204
        '
        'datesetPanel
        '
        Me.datesetPanel.Controls.Add(Me.Label49)
        Me.datesetPanel.Controls.Add(Me.monBox)
        Me.datesetPanel.Controls.Add(Me.mLabel)
        Me.datesetPanel.Controls.Add(Me.YearBox)
        Me.datesetPanel.Controls.Add(Me.yLabel)
        Me.datesetPanel.Location = New System.Drawing.Point(155, 2)
        Me.datesetPanel.Name = "datesetPanel"
        Me.datesetPanel.Size = New System.Drawing.Size(198, 39)
        Me.datesetPanel.TabIndex = 206
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(31, -1)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(157, 13)
        Me.Label49.TabIndex = 203
        Me.Label49.Text = "Searches on Creation Date only"
        '
        'monBox
        '
        Me.monBox.BackColor = System.Drawing.Color.White
        Me.monBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monBox.Location = New System.Drawing.Point(54, 13)
        Me.monBox.MaxLength = 2
        Me.monBox.Name = "monBox"
        Me.monBox.Size = New System.Drawing.Size(29, 22)
        Me.monBox.TabIndex = 172
        Me.monBox.Tag = "Enter the Month to search for in the creation date."
        Me.monBox.Text = "00"
        Me.monBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mLabel
        '
        Me.mLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mLabel.Location = New System.Drawing.Point(5, 16)
        Me.mLabel.Name = "mLabel"
        Me.mLabel.Size = New System.Drawing.Size(48, 18)
        Me.mLabel.TabIndex = 202
        Me.mLabel.Text = "Month"
        Me.mLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'YearBox
        '
        Me.YearBox.BackColor = System.Drawing.Color.White
        Me.YearBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearBox.Location = New System.Drawing.Point(123, 13)
        Me.YearBox.MaxLength = 4
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(53, 22)
        Me.YearBox.TabIndex = 200
        Me.YearBox.Tag = "Enter the Year to search for in the creation date."
        Me.YearBox.Text = "0000"
        Me.YearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yLabel
        '
        Me.yLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yLabel.Location = New System.Drawing.Point(36, 15)
        Me.yLabel.Name = "yLabel"
        Me.yLabel.Size = New System.Drawing.Size(87, 18)
        Me.yLabel.TabIndex = 201
        Me.yLabel.Text = "Year"
        Me.yLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'noDateOpt
        '
        Me.noDateOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.noDateOpt.AutoSize = True
        Me.noDateOpt.Checked = True
        Me.noDateOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noDateOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noDateOpt.Location = New System.Drawing.Point(18, 16)
        Me.noDateOpt.Name = "noDateOpt"
        Me.noDateOpt.Size = New System.Drawing.Size(140, 20)
        Me.noDateOpt.TabIndex = 205
        Me.noDateOpt.TabStop = True
        Me.noDateOpt.Tag = "Select this option to not search by date. "
        Me.noDateOpt.Text = "No &Date Searching"
        Me.noDateOpt.UseVisualStyleBackColor = True
        '
        'YOpt
        '
        Me.YOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.YOpt.AutoSize = True
        Me.YOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YOpt.Location = New System.Drawing.Point(188, 42)
        Me.YOpt.Name = "YOpt"
        Me.YOpt.Size = New System.Drawing.Size(127, 20)
        Me.YOpt.TabIndex = 204
        Me.YOpt.Tag = "Select this option to Total only in 1 Tax Year "
        Me.YOpt.Text = "Find in &Year Only"
        Me.YOpt.UseVisualStyleBackColor = True
        '
        'MYOpt
        '
        Me.MYOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MYOpt.AutoSize = True
        Me.MYOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MYOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MYOpt.Location = New System.Drawing.Point(18, 42)
        Me.MYOpt.Name = "MYOpt"
        Me.MYOpt.Size = New System.Drawing.Size(151, 20)
        Me.MYOpt.TabIndex = 203
        Me.MYOpt.Tag = "Select this option to total only 1 months Orders."
        Me.MYOpt.Text = "Find in &Month && Year "
        Me.MYOpt.UseVisualStyleBackColor = True
        '
        'TabbutPanel
        '
        Me.TabbutPanel.BackColor = System.Drawing.Color.Gray
        Me.TabbutPanel.Controls.Add(Me.Label52)
        Me.TabbutPanel.Controls.Add(Me.invSetupBut)
        Me.TabbutPanel.Controls.Add(Me.mainbut)
        Me.TabbutPanel.Controls.Add(Me.setupBut)
        Me.TabbutPanel.Controls.Add(Me.totalBut)
        Me.TabbutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabbutPanel.Location = New System.Drawing.Point(0, 48)
        Me.TabbutPanel.Name = "TabbutPanel"
        Me.TabbutPanel.Size = New System.Drawing.Size(926, 45)
        Me.TabbutPanel.TabIndex = 58
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(843, 29)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 13)
        Me.Label52.TabIndex = 18
        Me.Label52.Text = "Version 14.16"
        '
        'invSetupBut
        '
        Me.invSetupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.BackgroundImage = CType(resources.GetObject("invSetupBut.BackgroundImage"), System.Drawing.Image)
        Me.invSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.invSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.invSetupBut.FlatAppearance.BorderSize = 2
        Me.invSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invSetupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invSetupBut.Location = New System.Drawing.Point(556, 3)
        Me.invSetupBut.Name = "invSetupBut"
        Me.invSetupBut.Size = New System.Drawing.Size(183, 45)
        Me.invSetupBut.TabIndex = 3
        Me.invSetupBut.Tag = "Setup Print Layouts"
        Me.invSetupBut.Text = vbCrLf & "&Print Layouts"
        Me.invSetupBut.UseVisualStyleBackColor = False
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.BackgroundImage = CType(resources.GetObject("mainbut.BackgroundImage"), System.Drawing.Image)
        Me.mainbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.mainbut.FlatAppearance.BorderSize = 2
        Me.mainbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainbut.Location = New System.Drawing.Point(0, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(183, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "Order Menu"
        Me.mainbut.Text = vbCrLf & "&Order Menu"
        Me.mainbut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.BackgroundImage = CType(resources.GetObject("setupBut.BackgroundImage"), System.Drawing.Image)
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.setupBut.FlatAppearance.BorderSize = 2
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupBut.Location = New System.Drawing.Point(371, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(183, 45)
        Me.setupBut.TabIndex = 2
        Me.setupBut.Tag = "Setup Ordering"
        Me.setupBut.Text = vbCrLf & vbCrLf & vbCrLf & "&Setup"
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'totalBut
        '
        Me.totalBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.BackgroundImage = CType(resources.GetObject("totalBut.BackgroundImage"), System.Drawing.Image)
        Me.totalBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.totalBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.totalBut.FlatAppearance.BorderSize = 2
        Me.totalBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.totalBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totalBut.Location = New System.Drawing.Point(186, 3)
        Me.totalBut.Name = "totalBut"
        Me.totalBut.Size = New System.Drawing.Size(183, 45)
        Me.totalBut.TabIndex = 1
        Me.totalBut.Tag = "Total Orders selected. "
        Me.totalBut.Text = vbCrLf & " &Totals"
        Me.totalBut.UseVisualStyleBackColor = False
        '
        'invsetupPanel
        '
        Me.invsetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invsetupPanel.BackgroundImage = CType(resources.GetObject("invsetupPanel.BackgroundImage"), System.Drawing.Image)
        Me.invsetupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invsetupPanel.Controls.Add(Me.taxpriceCk)
        Me.invsetupPanel.Controls.Add(Me.loadLastBut1)
        Me.invsetupPanel.Controls.Add(Me.PrintSetBut1)
        Me.invsetupPanel.Controls.Add(Me.okBut1)
        Me.invsetupPanel.Controls.Add(Me.IndentCk)
        Me.invsetupPanel.Controls.Add(Me.LineAmtCk)
        Me.invsetupPanel.Controls.Add(Me.NoPartCk)
        Me.invsetupPanel.Controls.Add(Me.ExtaxTotCk)
        Me.invsetupPanel.Controls.Add(Me.I2xCk)
        Me.invsetupPanel.Controls.Add(Me.InvFormBox)
        Me.invsetupPanel.Controls.Add(Me.Label29)
        Me.invsetupPanel.Controls.Add(Me.Label28)
        Me.invsetupPanel.Controls.Add(Me.Label25)
        Me.invsetupPanel.Controls.Add(Me.Label24)
        Me.invsetupPanel.Controls.Add(Me.Label23)
        Me.invsetupPanel.Controls.Add(Me.alineleftbox)
        Me.invsetupPanel.Controls.Add(Me.alinetopbox)
        Me.invsetupPanel.Controls.Add(Me.Label2)
        Me.invsetupPanel.Controls.Add(Me.Label1)
        Me.invsetupPanel.Controls.Add(Me.LheadBut)
        Me.invsetupPanel.Controls.Add(Me.BlueChk)
        Me.invsetupPanel.Controls.Add(Me.boxsChk)
        Me.invsetupPanel.Controls.Add(Me.LHeadChk)
        Me.invsetupPanel.Controls.Add(Me.PictureBox5)
        Me.invsetupPanel.Controls.Add(Me.PictureBox4)
        Me.invsetupPanel.Controls.Add(Me.PictureBox3)
        Me.invsetupPanel.Controls.Add(Me.PictureBox2)
        Me.invsetupPanel.Controls.Add(Me.Label18)
        Me.invsetupPanel.Controls.Add(Me.Label19)
        Me.invsetupPanel.Controls.Add(Me.Label20)
        Me.invsetupPanel.Controls.Add(Me.Label21)
        Me.invsetupPanel.Controls.Add(Me.Label22)
        Me.invsetupPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invsetupPanel.Location = New System.Drawing.Point(62, 192)
        Me.invsetupPanel.Name = "invsetupPanel"
        Me.invsetupPanel.Size = New System.Drawing.Size(924, 565)
        Me.invsetupPanel.TabIndex = 59
        Me.invsetupPanel.Tag = "GarroNex Software  00 00000000    info@example.example"
        '
        'taxpriceCk
        '
        Me.taxpriceCk.BackColor = System.Drawing.Color.Transparent
        Me.taxpriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxpriceCk.Location = New System.Drawing.Point(30, 71)
        Me.taxpriceCk.Name = "taxpriceCk"
        Me.taxpriceCk.Size = New System.Drawing.Size(403, 19)
        Me.taxpriceCk.TabIndex = 3
        Me.taxpriceCk.Tag = "Tick to print tax as an amount not as a percentage.  If tax amount can be greater" & _
            " than 999.99 then untick. (Unticked is standard) "
        Me.taxpriceCk.Text = "Print Tax Price - Not Percentage.  Untick if tax is > 999.99"
        Me.taxpriceCk.UseVisualStyleBackColor = False
        '
        'loadLastBut1
        '
        Me.loadLastBut1.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.loadLastBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.loadLastBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.loadLastBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.loadLastBut1.Image = CType(resources.GetObject("loadLastBut1.Image"), System.Drawing.Image)
        Me.loadLastBut1.Location = New System.Drawing.Point(788, 188)
        Me.loadLastBut1.Name = "loadLastBut1"
        Me.loadLastBut1.Size = New System.Drawing.Size(107, 70)
        Me.loadLastBut1.TabIndex = 33
        Me.loadLastBut1.Tag = "Click to Load the last saved settings, this will change the settings in all secti" & _
            "ons of BW. "
        Me.loadLastBut1.Text = "&Load Last Saved Settings"
        Me.loadLastBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut1.UseVisualStyleBackColor = False
        '
        'PrintSetBut1
        '
        Me.PrintSetBut1.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PrintSetBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.PrintSetBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.PrintSetBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintSetBut1.Image = CType(resources.GetObject("PrintSetBut1.Image"), System.Drawing.Image)
        Me.PrintSetBut1.Location = New System.Drawing.Point(788, 363)
        Me.PrintSetBut1.Name = "PrintSetBut1"
        Me.PrintSetBut1.Size = New System.Drawing.Size(107, 70)
        Me.PrintSetBut1.TabIndex = 29
        Me.PrintSetBut1.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut1.Text = "Pri&nter Setup"
        Me.PrintSetBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut1.UseVisualStyleBackColor = False
        '
        'okBut1
        '
        Me.okBut1.BackColor = System.Drawing.Color.Transparent
        Me.okBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.okBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.okBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.okBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.okBut1.Image = CType(resources.GetObject("okBut1.Image"), System.Drawing.Image)
        Me.okBut1.Location = New System.Drawing.Point(788, 451)
        Me.okBut1.Name = "okBut1"
        Me.okBut1.Size = New System.Drawing.Size(107, 70)
        Me.okBut1.TabIndex = 28
        Me.okBut1.Tag = "Click to return to main screen and save. "
        Me.okBut1.Text = "&Ok Save"
        Me.okBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut1.UseVisualStyleBackColor = False
        '
        'IndentCk
        '
        Me.IndentCk.AutoSize = True
        Me.IndentCk.BackColor = System.Drawing.Color.Transparent
        Me.IndentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.IndentCk.Location = New System.Drawing.Point(30, 144)
        Me.IndentCk.Name = "IndentCk"
        Me.IndentCk.Size = New System.Drawing.Size(293, 19)
        Me.IndentCk.TabIndex = 7
        Me.IndentCk.Tag = "Tick to Indent the description to make Part number look like it has its own colum" & _
            "n."
        Me.IndentCk.Text = "Put part numbers in column ( Indent Description )"
        Me.IndentCk.UseVisualStyleBackColor = False
        '
        'LineAmtCk
        '
        Me.LineAmtCk.AutoSize = True
        Me.LineAmtCk.BackColor = System.Drawing.Color.Transparent
        Me.LineAmtCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineAmtCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LineAmtCk.Location = New System.Drawing.Point(30, 168)
        Me.LineAmtCk.Name = "LineAmtCk"
        Me.LineAmtCk.Size = New System.Drawing.Size(235, 19)
        Me.LineAmtCk.TabIndex = 8
        Me.LineAmtCk.Tag = "Tick to ask if you wish to print the each Item's  amounts on the form. "
        Me.LineAmtCk.Text = "Ask before printing Line Item amounts."
        Me.LineAmtCk.UseVisualStyleBackColor = False
        '
        'NoPartCk
        '
        Me.NoPartCk.AutoSize = True
        Me.NoPartCk.BackColor = System.Drawing.Color.Transparent
        Me.NoPartCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPartCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NoPartCk.Location = New System.Drawing.Point(30, 119)
        Me.NoPartCk.Name = "NoPartCk"
        Me.NoPartCk.Size = New System.Drawing.Size(217, 19)
        Me.NoPartCk.TabIndex = 6
        Me.NoPartCk.Tag = "Tick to stop Part numbers from printing on Forms."
        Me.NoPartCk.Text = "Dont Print Part Numbers on Forms."
        Me.NoPartCk.UseVisualStyleBackColor = False
        '
        'ExtaxTotCk
        '
        Me.ExtaxTotCk.AutoSize = True
        Me.ExtaxTotCk.BackColor = System.Drawing.Color.Transparent
        Me.ExtaxTotCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtaxTotCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExtaxTotCk.Location = New System.Drawing.Point(30, 95)
        Me.ExtaxTotCk.Name = "ExtaxTotCk"
        Me.ExtaxTotCk.Size = New System.Drawing.Size(261, 19)
        Me.ExtaxTotCk.TabIndex = 5
        Me.ExtaxTotCk.Tag = "Tick to Show Line Item Totals as  a Extax amount on Printout."
        Me.ExtaxTotCk.Text = "Show Line Item Totals as Extax on Printout."
        Me.ExtaxTotCk.UseVisualStyleBackColor = False
        '
        'I2xCk
        '
        Me.I2xCk.AutoSize = True
        Me.I2xCk.BackColor = System.Drawing.Color.Transparent
        Me.I2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.I2xCk.Location = New System.Drawing.Point(626, 158)
        Me.I2xCk.Name = "I2xCk"
        Me.I2xCk.Size = New System.Drawing.Size(97, 19)
        Me.I2xCk.TabIndex = 19
        Me.I2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.I2xCk.Text = "Print 2 times."
        Me.I2xCk.UseVisualStyleBackColor = False
        '
        'InvFormBox
        '
        Me.InvFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InvFormBox.Location = New System.Drawing.Point(446, 155)
        Me.InvFormBox.MaxLength = 1
        Me.InvFormBox.Name = "InvFormBox"
        Me.InvFormBox.Size = New System.Drawing.Size(38, 21)
        Me.InvFormBox.TabIndex = 18
        Me.InvFormBox.Tag = "Enter the number of the form below you wish to use for Ordering."
        Me.InvFormBox.Text = "1"
        Me.InvFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(490, 158)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 15)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "Order form layout"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Enabled = False
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(615, 297)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 27)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = " 3 "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(427, 297)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 27)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = " 2 "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(238, 297)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 27)
        Me.Label24.TabIndex = 54
        Me.Label24.Text = " 1 "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(50, 297)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 27)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = " 0 "
        '
        'alineleftbox
        '
        Me.alineleftbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alineleftbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alineleftbox.Location = New System.Drawing.Point(446, 126)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(38, 21)
        Me.alineleftbox.TabIndex = 14
        Me.alineleftbox.Tag = "Click to enter number of mm to print from the Left of the page for the start of p" & _
            "rinting "
        Me.alineleftbox.Text = "0"
        Me.alineleftbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'alinetopbox
        '
        Me.alinetopbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alinetopbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alinetopbox.Location = New System.Drawing.Point(446, 98)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(38, 21)
        Me.alinetopbox.TabIndex = 13
        Me.alinetopbox.Tag = "Click to enter number of mm to print from the top of the page for the start of pr" & _
            "inting "
        Me.alinetopbox.Text = "0"
        Me.alinetopbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(483, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 15)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "mm  Alignment to start Printing from Left of page."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(483, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 15)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "mm  Alignment to start Printing from Top of page."
        '
        'LheadBut
        '
        Me.LheadBut.BackColor = System.Drawing.Color.Transparent
        Me.LheadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LheadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LheadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.LheadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.LheadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LheadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LheadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LheadBut.Image = CType(resources.GetObject("LheadBut.Image"), System.Drawing.Image)
        Me.LheadBut.Location = New System.Drawing.Point(788, 276)
        Me.LheadBut.Name = "LheadBut"
        Me.LheadBut.Size = New System.Drawing.Size(107, 70)
        Me.LheadBut.TabIndex = 30
        Me.LheadBut.Tag = "Click to show  and edit your letter head."
        Me.LheadBut.Text = "Letter &Head"
        Me.LheadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LheadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LheadBut.UseVisualStyleBackColor = False
        '
        'BlueChk
        '
        Me.BlueChk.BackColor = System.Drawing.Color.Transparent
        Me.BlueChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BlueChk.Location = New System.Drawing.Point(447, 69)
        Me.BlueChk.Name = "BlueChk"
        Me.BlueChk.Size = New System.Drawing.Size(152, 24)
        Me.BlueChk.TabIndex = 2
        Me.BlueChk.Tag = "Tick to print boxes in blue instead of black"
        Me.BlueChk.Text = "Print Boxes in Blue. "
        Me.BlueChk.UseVisualStyleBackColor = False
        '
        'boxsChk
        '
        Me.boxsChk.AutoSize = True
        Me.boxsChk.BackColor = System.Drawing.Color.Transparent
        Me.boxsChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxsChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.boxsChk.Location = New System.Drawing.Point(447, 47)
        Me.boxsChk.Name = "boxsChk"
        Me.boxsChk.Size = New System.Drawing.Size(172, 19)
        Me.boxsChk.TabIndex = 1
        Me.boxsChk.Tag = "Tick to print boxes if using plain white paper and not pre-printed forms"
        Me.boxsChk.Text = "Print Boxes on Plan Paper "
        Me.boxsChk.UseVisualStyleBackColor = False
        '
        'LHeadChk
        '
        Me.LHeadChk.AutoSize = True
        Me.LHeadChk.BackColor = System.Drawing.Color.Transparent
        Me.LHeadChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHeadChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LHeadChk.Location = New System.Drawing.Point(30, 47)
        Me.LHeadChk.Name = "LHeadChk"
        Me.LHeadChk.Size = New System.Drawing.Size(192, 19)
        Me.LHeadChk.TabIndex = 0
        Me.LHeadChk.Tag = "Tick to print the Letter Head on the Form Print outs. if you are not using your ow" & _
            "n pre-printed Letter Heads"
        Me.LHeadChk.Text = "Print Letter Head on all Forms."
        Me.LHeadChk.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(407, 288)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox5.TabIndex = 38
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "Order layout samples"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(218, 288)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Order layout samples"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(596, 288)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Order layout samples"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(29, 288)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Order layout samples"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(558, 2)
        Me.Label18.TabIndex = 31
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Location = New System.Drawing.Point(922, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 563)
        Me.Label19.TabIndex = 30
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.Location = New System.Drawing.Point(2, 563)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(922, 2)
        Me.Label20.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(737, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 2)
        Me.Label21.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(2, 565)
        Me.Label22.TabIndex = 25
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.UseEXDialog = True
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.Silver
        Me.topbarPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(926, 48)
        Me.topbarPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(798, 9)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 55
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
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 22
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to view help files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 21
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re-size window."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Creditors"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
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
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to toolbar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Black
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(926, 44)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "GarroNex Software"
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label47)
        Me.botpanel.Controls.Add(Me.Label16)
        Me.botpanel.Controls.Add(Me.botdatepan)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 652)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(926, 38)
        Me.botpanel.TabIndex = 10
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Gainsboro
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(834, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 18)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Computer 00"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(926, 1)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Label16"
        '
        'botdatepan
        '
        Me.botdatepan.BackColor = System.Drawing.Color.Gainsboro
        Me.botdatepan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.botdatepan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botdatepan.ForeColor = System.Drawing.Color.Black
        Me.botdatepan.Location = New System.Drawing.Point(642, 11)
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Size = New System.Drawing.Size(185, 18)
        Me.botdatepan.TabIndex = 1
        Me.botdatepan.Text = "Label3"
        Me.botdatepan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(622, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "GarroNex Software  00 00000000    info@example.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ordform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(926, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.TotalPanel)
        Me.Controls.Add(Me.setupPanel)
        Me.Controls.Add(Me.invsetupPanel)
        Me.Controls.Add(Me.TabbutPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(942, 724)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "ordform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "942, 724"
        Me.Text = "Form1"
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.topdatePanel.ResumeLayout(False)
        Me.topdatePanel.PerformLayout()
        Me.menupanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.setupPanel.ResumeLayout(False)
        Me.setupPanel.PerformLayout()
        Me.TotalPanel.ResumeLayout(False)
        Me.TotalPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TotalsPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.datesetPanel.ResumeLayout(False)
        Me.datesetPanel.PerformLayout()
        Me.TabbutPanel.ResumeLayout(False)
        Me.TabbutPanel.PerformLayout()
        Me.invsetupPanel.ResumeLayout(False)
        Me.invsetupPanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
