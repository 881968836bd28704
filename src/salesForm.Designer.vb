<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class salesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(salesForm))
        Me.listPanel = New System.Windows.Forms.Panel
        Me.NewBut = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.quickBut = New System.Windows.Forms.Button
        Me.CollateCk = New System.Windows.Forms.CheckBox
        Me.OtherOpt = New System.Windows.Forms.RadioButton
        Me.PartsOpt = New System.Windows.Forms.RadioButton
        Me.allOpt = New System.Windows.Forms.RadioButton
        Me.printBut = New System.Windows.Forms.Button
        Me.LoadIvbut = New System.Windows.Forms.Button
        Me.exitbut = New System.Windows.Forms.Button
        Me.chokbut = New System.Windows.Forms.Button
        Me.exitchbut = New System.Windows.Forms.Button
        Me.saleslist = New System.Windows.Forms.ListView
        Me.mainArayNumCol = New System.Windows.Forms.ColumnHeader
        Me.recnumCol = New System.Windows.Forms.ColumnHeader
        Me.DesCol = New System.Windows.Forms.ColumnHeader
        Me.sellCol = New System.Windows.Forms.ColumnHeader
        Me.QtyCol = New System.Windows.Forms.ColumnHeader
        Me.totCol = New System.Windows.Forms.ColumnHeader
        Me.invCol = New System.Windows.Forms.ColumnHeader
        Me.DateCol = New System.Windows.Forms.ColumnHeader
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.SLoadingLabel = New System.Windows.Forms.Label
        Me.toppanel = New System.Windows.Forms.Panel
        Me.countLabel = New System.Windows.Forms.Label
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.toplabel = New System.Windows.Forms.Label
        Me.totalPanel = New System.Windows.Forms.Panel
        Me.taggedbut = New System.Windows.Forms.Button
        Me.nottagbut = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GpLabel = New System.Windows.Forms.Label
        Me.profLabel = New System.Windows.Forms.Label
        Me.totLabel = New System.Windows.Forms.Label
        Me.botpanel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.listPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.NewBut)
        Me.listPanel.Controls.Add(Me.Label2)
        Me.listPanel.Controls.Add(Me.quickBut)
        Me.listPanel.Controls.Add(Me.CollateCk)
        Me.listPanel.Controls.Add(Me.OtherOpt)
        Me.listPanel.Controls.Add(Me.PartsOpt)
        Me.listPanel.Controls.Add(Me.allOpt)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.LoadIvbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 572)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(960, 74)
        Me.listPanel.TabIndex = 1
        '
        'NewBut
        '
        Me.NewBut.BackColor = System.Drawing.Color.Transparent
        Me.NewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NewBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.NewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.NewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.NewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NewBut.Image = CType(resources.GetObject("NewBut.Image"), System.Drawing.Image)
        Me.NewBut.Location = New System.Drawing.Point(412, 6)
        Me.NewBut.Name = "NewBut"
        Me.NewBut.Size = New System.Drawing.Size(89, 62)
        Me.NewBut.TabIndex = 19
        Me.NewBut.Tag = "Click to Show the Supplier list and or Start a New Order. "
        Me.NewBut.Text = "&New Order"
        Me.NewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.NewBut.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(734, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 18)
        Me.Label2.TabIndex = 18
        '
        'quickBut
        '
        Me.quickBut.BackColor = System.Drawing.Color.Transparent
        Me.quickBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.quickBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.quickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.quickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.quickBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.quickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quickBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.quickBut.Image = CType(resources.GetObject("quickBut.Image"), System.Drawing.Image)
        Me.quickBut.Location = New System.Drawing.Point(313, 6)
        Me.quickBut.Name = "quickBut"
        Me.quickBut.Size = New System.Drawing.Size(89, 62)
        Me.quickBut.TabIndex = 17
        Me.quickBut.Tag = "Click to Quick Return to the Main Menu. "
        Me.quickBut.Text = "&Main Menu"
        Me.quickBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.quickBut.UseVisualStyleBackColor = False
        '
        'CollateCk
        '
        Me.CollateCk.AutoSize = True
        Me.CollateCk.BackColor = System.Drawing.Color.Transparent
        Me.CollateCk.Enabled = False
        Me.CollateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CollateCk.Location = New System.Drawing.Point(728, 44)
        Me.CollateCk.Name = "CollateCk"
        Me.CollateCk.Size = New System.Drawing.Size(103, 20)
        Me.CollateCk.TabIndex = 16
        Me.CollateCk.Tag = "Select this option to Collate the list of Stock items. "
        Me.CollateCk.Text = "&Collate Parts"
        Me.CollateCk.UseVisualStyleBackColor = False
        '
        'OtherOpt
        '
        Me.OtherOpt.AutoSize = True
        Me.OtherOpt.BackColor = System.Drawing.Color.Transparent
        Me.OtherOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OtherOpt.Location = New System.Drawing.Point(521, 44)
        Me.OtherOpt.Name = "OtherOpt"
        Me.OtherOpt.Size = New System.Drawing.Size(193, 20)
        Me.OtherOpt.TabIndex = 15
        Me.OtherOpt.Tag = "Select this option to list all Non Stock items only on selected Orders."
        Me.OtherOpt.Text = "Show &Other than Stock Parts"
        Me.OtherOpt.UseVisualStyleBackColor = False
        '
        'PartsOpt
        '
        Me.PartsOpt.AutoSize = True
        Me.PartsOpt.BackColor = System.Drawing.Color.Transparent
        Me.PartsOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartsOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartsOpt.Location = New System.Drawing.Point(728, 12)
        Me.PartsOpt.Name = "PartsOpt"
        Me.PartsOpt.Size = New System.Drawing.Size(160, 20)
        Me.PartsOpt.TabIndex = 14
        Me.PartsOpt.Tag = "Select this option to list all Stock items only on selected Orders."
        Me.PartsOpt.Text = "Show &Stock Parts Only"
        Me.PartsOpt.UseVisualStyleBackColor = False
        '
        'allOpt
        '
        Me.allOpt.AutoSize = True
        Me.allOpt.BackColor = System.Drawing.Color.Transparent
        Me.allOpt.Checked = True
        Me.allOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allOpt.Location = New System.Drawing.Point(521, 12)
        Me.allOpt.Name = "allOpt"
        Me.allOpt.Size = New System.Drawing.Size(112, 20)
        Me.allOpt.TabIndex = 13
        Me.allOpt.TabStop = True
        Me.allOpt.Tag = "Select this option to list all items on selected Orders."
        Me.allOpt.Text = "Show &All Items"
        Me.allOpt.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(214, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(89, 62)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to print all or selected items as listed by the way the list is sorted. "
        Me.printBut.Text = "&Print List"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'LoadIvbut
        '
        Me.LoadIvbut.BackColor = System.Drawing.Color.Transparent
        Me.LoadIvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LoadIvbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.LoadIvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.LoadIvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.LoadIvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LoadIvbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadIvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadIvbut.Image = CType(resources.GetObject("LoadIvbut.Image"), System.Drawing.Image)
        Me.LoadIvbut.Location = New System.Drawing.Point(115, 6)
        Me.LoadIvbut.Name = "LoadIvbut"
        Me.LoadIvbut.Size = New System.Drawing.Size(89, 62)
        Me.LoadIvbut.TabIndex = 1
        Me.LoadIvbut.Tag = "Click to Show Order for the line highlighed."
        Me.LoadIvbut.Text = "&Order Show"
        Me.LoadIvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LoadIvbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(16, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(89, 62)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit Sales History list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'chokbut
        '
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"), System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(620, 266)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(65, 61)
        Me.chokbut.TabIndex = 11
        Me.chokbut.Tag = "&Ok"
        Me.chokbut.Text = "&Ok  "
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'exitchbut
        '
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"), System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(329, 266)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(65, 61)
        Me.exitchbut.TabIndex = 12
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'saleslist
        '
        Me.saleslist.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.saleslist.AllowColumnReorder = True
        Me.saleslist.AutoArrange = False
        Me.saleslist.BackColor = System.Drawing.SystemColors.Control
        Me.saleslist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.mainArayNumCol, Me.recnumCol, Me.DesCol, Me.sellCol, Me.QtyCol, Me.totCol, Me.invCol, Me.DateCol})
        Me.saleslist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.saleslist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saleslist.ForeColor = System.Drawing.Color.Black
        Me.saleslist.FullRowSelect = True
        Me.saleslist.GridLines = True
        Me.saleslist.HideSelection = False
        Me.saleslist.Location = New System.Drawing.Point(0, 42)
        Me.saleslist.Margin = New System.Windows.Forms.Padding(0)
        Me.saleslist.Name = "saleslist"
        Me.saleslist.Size = New System.Drawing.Size(960, 491)
        Me.saleslist.TabIndex = 0
        Me.saleslist.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.    To Sort lis" & _
            "t click on the column header.   Just drag column at top to move column.      "
        Me.saleslist.UseCompatibleStateImageBehavior = False
        Me.saleslist.View = System.Windows.Forms.View.Details
        Me.saleslist.VirtualMode = True
        '
        'mainArayNumCol
        '
        Me.mainArayNumCol.Text = "*Item"
        Me.mainArayNumCol.Width = 45
        '
        'recnumCol
        '
        Me.recnumCol.Text = " Part/Barcode No."
        Me.recnumCol.Width = 125
        '
        'DesCol
        '
        Me.DesCol.Text = "Part Description"
        Me.DesCol.Width = 350
        '
        'sellCol
        '
        Me.sellCol.Text = " Unit Buy+Tax "
        Me.sellCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.sellCol.Width = 95
        '
        'QtyCol
        '
        Me.QtyCol.Text = "Quantity "
        Me.QtyCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyCol.Width = 80
        '
        'totCol
        '
        Me.totCol.Text = "  Total+Tax   "
        Me.totCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.totCol.Width = 95
        '
        'invCol
        '
        Me.invCol.Text = "Order"
        Me.invCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.invCol.Width = 70
        '
        'DateCol
        '
        Me.DateCol.Text = " Date"
        Me.DateCol.Width = 105
        '
        'RareGraphicsExport
        '
        Me.RareGraphicsExport.DOCProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.DOCProperties.GraphicDataInBinary = False
        Me.RareGraphicsExport.DOCProperties.Image = CType(resources.GetObject("resource.Image"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.DOCProperties.OutputAccuracy = CType(resources.GetObject("resource.OutputAccuracy"), RareFind.DigitalDocumentCreation.WordDocument.DocOutputAccuracy)
        Me.RareGraphicsExport.DOCProperties.PageProperties = CType(resources.GetObject("resource.PageProperties"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.DOCProperties.Save = CType(resources.GetObject("resource.Save"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Cells = CType(resources.GetObject("resource.Cells"), RareFind.DigitalDocumentCreation.ExcelDocument.CellProperties)
        Me.RareGraphicsExport.ExcelProperties.Objects = CType(resources.GetObject("resource.Objects"), RareFind.DigitalDocumentCreation.ExcelDocument.ObjectProperties)
        Me.RareGraphicsExport.ExcelProperties.PageProperties = CType(resources.GetObject("resource.PageProperties1"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.ExcelProperties.Save = CType(resources.GetObject("resource.Save1"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Sheets = CType(resources.GetObject("resource.Sheets"), RareFind.DigitalDocumentCreation.ExcelDocument.SheetProperties)
        Me.RareGraphicsExport.HTMLProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo1"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.HTMLProperties.GenerateIndexPage = True
        Me.RareGraphicsExport.HTMLProperties.Image = CType(resources.GetObject("resource.Image1"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.HTMLProperties.ImageFolder = ""
        Me.RareGraphicsExport.HTMLProperties.JavaScript = CType(resources.GetObject("resource.JavaScript"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLJavaScript)
        Me.RareGraphicsExport.HTMLProperties.Navigator = CType(resources.GetObject("resource.Navigator"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPageNavigation)
        Me.RareGraphicsExport.HTMLProperties.PageProperties = CType(resources.GetObject("resource.PageProperties2"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.HTMLProperties.Pages = CType(resources.GetObject("resource.Pages"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPages)
        Me.RareGraphicsExport.HTMLProperties.Save = CType(resources.GetObject("resource.Save2"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.HTMLProperties.StyleSheet = CType(resources.GetObject("resource.StyleSheet"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLStyleSheet)
        Me.RareGraphicsExport.ImageProperties.ImageAttributes = CType(resources.GetObject("resource.ImageAttributes"), RareFind.DigitalDocumentCreation.Images.ImageProperties)
        Me.RareGraphicsExport.ImageProperties.PageProperties = CType(resources.GetObject("resource.PageProperties3"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.ImageProperties.Save = CType(resources.GetObject("resource.Save3"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.LicenseKey = ""
        Me.RareGraphicsExport.OutputToStream = False
        Me.RareGraphicsExport.PDFProperties.Compression = CType(resources.GetObject("resource.Compression"), RareFind.DigitalDocumentCreation.PDFDocument.PDFCompression)
        Me.RareGraphicsExport.PDFProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo2"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.PDFProperties.DocumentSecurity = CType(resources.GetObject("resource.DocumentSecurity"), RareFind.DigitalDocumentCreation.PDFDocument.PDFDocumentSecurity)
        Me.RareGraphicsExport.PDFProperties.FontEmbedding = CType(resources.GetObject("resource.FontEmbedding"), RareFind.DigitalDocumentCreation.PDFDocument.PDFFontEmbedding)
        Me.RareGraphicsExport.PDFProperties.Image = CType(resources.GetObject("resource.Image2"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.PDFProperties.PageProperties = CType(resources.GetObject("resource.PageProperties4"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.PDFProperties.Save = CType(resources.GetObject("resource.Save4"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.PDFProperties.SlideShow = CType(resources.GetObject("resource.SlideShow"), RareFind.DigitalDocumentCreation.PDFDocument.PDFSlideShow)
        Me.RareGraphicsExport.PDFProperties.ViewerPreferences = CType(resources.GetObject("resource.ViewerPreferences"), RareFind.DigitalDocumentCreation.PDFDocument.PDFViewerPreferences)
        Me.RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Word
        Me.RareGraphicsExport.ShowProgressDialog = True
        Me.RareGraphicsExport.ShowPropertiesDialog = True
        Me.RareGraphicsExport.SilentMode = False
        Me.RareGraphicsExport.UserStream = Nothing
        Me.RareGraphicsExport.XMLProperties.PageProperties = CType(resources.GetObject("resource.PageProperties5"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.XMLProperties.Save = CType(resources.GetObject("resource.Save5"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.XMLProperties.XMLSettings = CType(resources.GetObject("resource.XMLSettings"), RareFind.DigitalDocumentCreation.XMLDocument.XMLProperties)
        '
        'SLoadingLabel
        '
        Me.SLoadingLabel.BackColor = System.Drawing.Color.LawnGreen
        Me.SLoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLoadingLabel.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLoadingLabel.Location = New System.Drawing.Point(315, 250)
        Me.SLoadingLabel.Name = "SLoadingLabel"
        Me.SLoadingLabel.Size = New System.Drawing.Size(288, 63)
        Me.SLoadingLabel.TabIndex = 25
        Me.SLoadingLabel.Text = " Sorting List "
        Me.SLoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SLoadingLabel.Visible = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = My.Resources.butbar1
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.countLabel)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(960, 42)
        Me.toppanel.TabIndex = 0
        '
        'countLabel
        '
        Me.countLabel.BackColor = System.Drawing.Color.Transparent
        Me.countLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countLabel.Location = New System.Drawing.Point(765, 12)
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Size = New System.Drawing.Size(65, 17)
        Me.countLabel.TabIndex = 60
        Me.countLabel.Text = "000000"
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(836, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.buthelp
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
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Black
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(766, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = My.Resources.butbar1
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.GpLabel)
        Me.totalPanel.Controls.Add(Me.profLabel)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 533)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(960, 39)
        Me.totalPanel.TabIndex = 3
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Gainsboro
        Me.taggedbut.BackgroundImage = CType(resources.GetObject("taggedbut.BackgroundImage"), System.Drawing.Image)
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.Black
        Me.taggedbut.Location = New System.Drawing.Point(206, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in the total boxes to the " & _
            "right in yellow."
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Gainsboro
        Me.nottagbut.BackgroundImage = CType(resources.GetObject("nottagbut.BackgroundImage"), System.Drawing.Image)
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.Black
        Me.nottagbut.Location = New System.Drawing.Point(270, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of all listed transactions in grey to the right."
        Me.nottagbut.Text = "All &Listed"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(753, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 22)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Ex Tax"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(547, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 22)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Total Tax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(351, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 22)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GpLabel
        '
        Me.GpLabel.BackColor = System.Drawing.Color.Lavender
        Me.GpLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GpLabel.Location = New System.Drawing.Point(640, 9)
        Me.GpLabel.Name = "GpLabel"
        Me.GpLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.GpLabel.Size = New System.Drawing.Size(105, 22)
        Me.GpLabel.TabIndex = 2
        Me.GpLabel.Text = "0.00"
        Me.GpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'profLabel
        '
        Me.profLabel.BackColor = System.Drawing.Color.Lavender
        Me.profLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.profLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.profLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.profLabel.Location = New System.Drawing.Point(826, 9)
        Me.profLabel.Name = "profLabel"
        Me.profLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.profLabel.Size = New System.Drawing.Size(120, 22)
        Me.profLabel.TabIndex = 1
        Me.profLabel.Text = "00000000.00"
        Me.profLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Lavender
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(414, 9)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.totLabel.Size = New System.Drawing.Size(125, 22)
        Me.totLabel.TabIndex = 0
        Me.totLabel.Text = "0000000000.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = My.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label1)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(960, 38)
        Me.botpanel.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(960, 1)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(13, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(935, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Example Company  555 0100          info@company.example"
        Me.helpbox.Text = "Example Company  555 0100 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'salesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.SLoadingLabel)
        Me.Controls.Add(Me.saleslist)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "salesForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "976, 733"
        Me.Text = "Form1"
        Me.listPanel.ResumeLayout(False)
        Me.listPanel.PerformLayout()
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents saleslist As System.Windows.Forms.ListView
    Friend WithEvents recnumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents LoadIvbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GpLabel As System.Windows.Forms.Label
    Friend WithEvents profLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents RareGraphicsExport As RareFind.DigitalDocumentCreation.Graphics
    Friend WithEvents DesCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents sellCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents QtyCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents totCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents mainArayNumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents invCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents SLoadingLabel As System.Windows.Forms.Label
    Friend WithEvents PartsOpt As System.Windows.Forms.RadioButton
    Friend WithEvents allOpt As System.Windows.Forms.RadioButton
    Friend WithEvents OtherOpt As System.Windows.Forms.RadioButton
    Friend WithEvents CollateCk As System.Windows.Forms.CheckBox
    Friend WithEvents quickBut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NewBut As System.Windows.Forms.Button
    Friend WithEvents countLabel As System.Windows.Forms.Label
End Class
