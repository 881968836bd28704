<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class docmanform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(docmanform))
        Me.DocList = New System.Windows.Forms.ListView
        Me.Colrecnum = New System.Windows.Forms.ColumnHeader
        Me.ColIndex = New System.Windows.Forms.ColumnHeader
        Me.ColDocname = New System.Windows.Forms.ColumnHeader
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ExitBut = New System.Windows.Forms.Button
        Me.butPanel = New System.Windows.Forms.Panel
        Me.ShowDocBut = New System.Windows.Forms.Button
        Me.DelDocBut = New System.Windows.Forms.Button
        Me.AddWebBut = New System.Windows.Forms.Button
        Me.adddocBut = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.newDocPanel = New System.Windows.Forms.Panel
        Me.fileLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NewNoteBox = New System.Windows.Forms.TextBox
        Me.docOKsave = New System.Windows.Forms.Button
        Me.ExitNewDocBut = New System.Windows.Forms.Button
        Me.NewWebPanel = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.WebNoteBox = New System.Windows.Forms.TextBox
        Me.WebAddbox = New System.Windows.Forms.TextBox
        Me.WebOpt = New System.Windows.Forms.RadioButton
        Me.EmailOpt = New System.Windows.Forms.RadioButton
        Me.OkNewWebBut = New System.Windows.Forms.Button
        Me.ExitNewWebBut = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.listNameLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.butPanel.SuspendLayout()
        Me.newDocPanel.SuspendLayout()
        Me.NewWebPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocList
        '
        Me.DocList.AllowDrop = True
        Me.DocList.BackColor = System.Drawing.SystemColors.Control
        Me.DocList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Colrecnum, Me.ColIndex, Me.ColDocname})
        Me.DocList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocList.FullRowSelect = True
        Me.DocList.GridLines = True
        Me.DocList.HideSelection = False
        Me.DocList.Location = New System.Drawing.Point(0, 42)
        Me.DocList.Name = "DocList"
        Me.DocList.Size = New System.Drawing.Size(588, 294)
        Me.DocList.TabIndex = 0
        Me.DocList.UseCompatibleStateImageBehavior = False
        Me.DocList.View = System.Windows.Forms.View.Details
        Me.DocList.VirtualMode = True
        '
        'Colrecnum
        '
        Me.Colrecnum.Text = "Record No"
        Me.Colrecnum.Width = 2
        '
        'ColIndex
        '
        Me.ColIndex.Text = "Index"
        Me.ColIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColIndex.Width = 83
        '
        'ColDocname
        '
        Me.ColDocname.Text = "    Document Name  ( "
        Me.ColDocname.Width = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBut.Image = CType(resources.GetObject("ExitBut.Image"), System.Drawing.Image)
        Me.ExitBut.Location = New System.Drawing.Point(10, 6)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(107, 60)
        Me.ExitBut.TabIndex = 1
        Me.ExitBut.Tag = "Click to exit document manager."
        Me.ExitBut.Text = "E&xit"
        Me.ExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'butPanel
        '
        Me.butPanel.BackgroundImage = CType(resources.GetObject("butPanel.BackgroundImage"), System.Drawing.Image)
        Me.butPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.butPanel.Controls.Add(Me.ShowDocBut)
        Me.butPanel.Controls.Add(Me.DelDocBut)
        Me.butPanel.Controls.Add(Me.AddWebBut)
        Me.butPanel.Controls.Add(Me.adddocBut)
        Me.butPanel.Controls.Add(Me.ExitBut)
        Me.butPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.butPanel.Location = New System.Drawing.Point(0, 336)
        Me.butPanel.Name = "butPanel"
        Me.butPanel.Size = New System.Drawing.Size(588, 74)
        Me.butPanel.TabIndex = 10
        '
        'ShowDocBut
        '
        Me.ShowDocBut.BackColor = System.Drawing.Color.Transparent
        Me.ShowDocBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ShowDocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ShowDocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShowDocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShowDocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowDocBut.Image = CType(resources.GetObject("ShowDocBut.Image"), System.Drawing.Image)
        Me.ShowDocBut.Location = New System.Drawing.Point(466, 6)
        Me.ShowDocBut.Name = "ShowDocBut"
        Me.ShowDocBut.Size = New System.Drawing.Size(112, 60)
        Me.ShowDocBut.TabIndex = 5
        Me.ShowDocBut.Tag = "Click to load the selected document."
        Me.ShowDocBut.Text = "&Show Document"
        Me.ShowDocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ShowDocBut.UseVisualStyleBackColor = False
        '
        'DelDocBut
        '
        Me.DelDocBut.BackColor = System.Drawing.Color.Transparent
        Me.DelDocBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.DelDocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.DelDocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DelDocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DelDocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelDocBut.Image = CType(resources.GetObject("DelDocBut.Image"), System.Drawing.Image)
        Me.DelDocBut.Location = New System.Drawing.Point(352, 6)
        Me.DelDocBut.Name = "DelDocBut"
        Me.DelDocBut.Size = New System.Drawing.Size(107, 60)
        Me.DelDocBut.TabIndex = 4
        Me.DelDocBut.Tag = "Click to delete a document or web link."
        Me.DelDocBut.Text = "&Delete"
        Me.DelDocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DelDocBut.UseVisualStyleBackColor = False
        '
        'AddWebBut
        '
        Me.AddWebBut.BackColor = System.Drawing.Color.Transparent
        Me.AddWebBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.AddWebBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.AddWebBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddWebBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddWebBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddWebBut.Image = CType(resources.GetObject("AddWebBut.Image"), System.Drawing.Image)
        Me.AddWebBut.Location = New System.Drawing.Point(238, 6)
        Me.AddWebBut.Name = "AddWebBut"
        Me.AddWebBut.Size = New System.Drawing.Size(107, 60)
        Me.AddWebBut.TabIndex = 3
        Me.AddWebBut.Tag = "Click to add a web page or a email link."
        Me.AddWebBut.Text = "Add &Web"
        Me.AddWebBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AddWebBut.UseVisualStyleBackColor = False
        '
        'adddocBut
        '
        Me.adddocBut.BackColor = System.Drawing.Color.Transparent
        Me.adddocBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.adddocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.adddocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.adddocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.adddocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adddocBut.Image = CType(resources.GetObject("adddocBut.Image"), System.Drawing.Image)
        Me.adddocBut.Location = New System.Drawing.Point(124, 6)
        Me.adddocBut.Name = "adddocBut"
        Me.adddocBut.Size = New System.Drawing.Size(107, 60)
        Me.adddocBut.TabIndex = 2
        Me.adddocBut.Tag = "Click to add a new document."
        Me.adddocBut.Text = "&Add Document"
        Me.adddocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.adddocBut.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 300
        '
        'newDocPanel
        '
        Me.newDocPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.newDocPanel.BackgroundImage = My.Resources.Resources.butqg
        Me.newDocPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newDocPanel.Controls.Add(Me.fileLabel)
        Me.newDocPanel.Controls.Add(Me.Label2)
        Me.newDocPanel.Controls.Add(Me.Label6)
        Me.newDocPanel.Controls.Add(Me.Label7)
        Me.newDocPanel.Controls.Add(Me.NewNoteBox)
        Me.newDocPanel.Controls.Add(Me.docOKsave)
        Me.newDocPanel.Controls.Add(Me.ExitNewDocBut)
        Me.newDocPanel.Location = New System.Drawing.Point(113, 88)
        Me.newDocPanel.Name = "newDocPanel"
        Me.newDocPanel.Size = New System.Drawing.Size(371, 253)
        Me.newDocPanel.TabIndex = 12
        Me.newDocPanel.Visible = False
        '
        'fileLabel
        '
        Me.fileLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileLabel.ForeColor = System.Drawing.Color.Black
        Me.fileLabel.Location = New System.Drawing.Point(23, 76)
        Me.fileLabel.Name = "fileLabel"
        Me.fileLabel.Size = New System.Drawing.Size(328, 39)
        Me.fileLabel.TabIndex = 9
        Me.fileLabel.Text = "Label8"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(328, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Do you wish to add a Note to this Document."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(302, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Note:           Please add a note if more detail is needed."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(300, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Address:       File will be added to the DOCMAN folder ."
        '
        'NewNoteBox
        '
        Me.NewNoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewNoteBox.Location = New System.Drawing.Point(23, 148)
        Me.NewNoteBox.MaxLength = 50
        Me.NewNoteBox.Name = "NewNoteBox"
        Me.NewNoteBox.Size = New System.Drawing.Size(328, 21)
        Me.NewNoteBox.TabIndex = 0
        '
        'docOKsave
        '
        Me.docOKsave.BackColor = System.Drawing.Color.Transparent
        Me.docOKsave.BackgroundImage = CType(resources.GetObject("docOKsave.BackgroundImage"), System.Drawing.Image)
        Me.docOKsave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.docOKsave.FlatAppearance.BorderSize = 0
        Me.docOKsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.docOKsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docOKsave.ForeColor = System.Drawing.Color.Black
        Me.docOKsave.Location = New System.Drawing.Point(262, 185)
        Me.docOKsave.Name = "docOKsave"
        Me.docOKsave.Size = New System.Drawing.Size(84, 45)
        Me.docOKsave.TabIndex = 1
        Me.docOKsave.Text = "&OK"
        Me.docOKsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.docOKsave.UseVisualStyleBackColor = False
        '
        'ExitNewDocBut
        '
        Me.ExitNewDocBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitNewDocBut.BackgroundImage = CType(resources.GetObject("ExitNewDocBut.BackgroundImage"), System.Drawing.Image)
        Me.ExitNewDocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitNewDocBut.FlatAppearance.BorderSize = 0
        Me.ExitNewDocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitNewDocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitNewDocBut.ForeColor = System.Drawing.Color.Black
        Me.ExitNewDocBut.Location = New System.Drawing.Point(161, 185)
        Me.ExitNewDocBut.Name = "ExitNewDocBut"
        Me.ExitNewDocBut.Size = New System.Drawing.Size(84, 45)
        Me.ExitNewDocBut.TabIndex = 2
        Me.ExitNewDocBut.Text = " E&xit"
        Me.ExitNewDocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitNewDocBut.UseVisualStyleBackColor = False
        '
        'NewWebPanel
        '
        Me.NewWebPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.NewWebPanel.BackgroundImage = My.Resources.Resources.butqg
        Me.NewWebPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NewWebPanel.Controls.Add(Me.Label5)
        Me.NewWebPanel.Controls.Add(Me.Label4)
        Me.NewWebPanel.Controls.Add(Me.Label3)
        Me.NewWebPanel.Controls.Add(Me.WebNoteBox)
        Me.NewWebPanel.Controls.Add(Me.WebAddbox)
        Me.NewWebPanel.Controls.Add(Me.WebOpt)
        Me.NewWebPanel.Controls.Add(Me.EmailOpt)
        Me.NewWebPanel.Controls.Add(Me.OkNewWebBut)
        Me.NewWebPanel.Controls.Add(Me.ExitNewWebBut)
        Me.NewWebPanel.Location = New System.Drawing.Point(110, 108)
        Me.NewWebPanel.Name = "NewWebPanel"
        Me.NewWebPanel.Size = New System.Drawing.Size(371, 253)
        Me.NewWebPanel.TabIndex = 11
        Me.NewWebPanel.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 24)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Add Email or Web Address"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(302, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Note:           Please add a note if more detail is needed."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Input Web Address:"
        '
        'WebNoteBox
        '
        Me.WebNoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebNoteBox.Location = New System.Drawing.Point(23, 149)
        Me.WebNoteBox.Name = "WebNoteBox"
        Me.WebNoteBox.Size = New System.Drawing.Size(328, 21)
        Me.WebNoteBox.TabIndex = 3
        '
        'WebAddbox
        '
        Me.WebAddbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebAddbox.Location = New System.Drawing.Point(23, 67)
        Me.WebAddbox.Name = "WebAddbox"
        Me.WebAddbox.Size = New System.Drawing.Size(328, 21)
        Me.WebAddbox.TabIndex = 0
        '
        'WebOpt
        '
        Me.WebOpt.AutoSize = True
        Me.WebOpt.BackColor = System.Drawing.Color.Transparent
        Me.WebOpt.Checked = True
        Me.WebOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebOpt.ForeColor = System.Drawing.Color.Black
        Me.WebOpt.Location = New System.Drawing.Point(198, 102)
        Me.WebOpt.Name = "WebOpt"
        Me.WebOpt.Size = New System.Drawing.Size(135, 19)
        Me.WebOpt.TabIndex = 2
        Me.WebOpt.TabStop = True
        Me.WebOpt.Text = "&Web Page  Address."
        Me.WebOpt.UseVisualStyleBackColor = False
        '
        'EmailOpt
        '
        Me.EmailOpt.AutoSize = True
        Me.EmailOpt.BackColor = System.Drawing.Color.Transparent
        Me.EmailOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailOpt.ForeColor = System.Drawing.Color.Black
        Me.EmailOpt.Location = New System.Drawing.Point(58, 102)
        Me.EmailOpt.Name = "EmailOpt"
        Me.EmailOpt.Size = New System.Drawing.Size(107, 19)
        Me.EmailOpt.TabIndex = 1
        Me.EmailOpt.Text = "&Email Address."
        Me.EmailOpt.UseVisualStyleBackColor = False
        '
        'OkNewWebBut
        '
        Me.OkNewWebBut.BackColor = System.Drawing.Color.Transparent
        Me.OkNewWebBut.BackgroundImage = CType(resources.GetObject("OkNewWebBut.BackgroundImage"), System.Drawing.Image)
        Me.OkNewWebBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkNewWebBut.FlatAppearance.BorderSize = 0
        Me.OkNewWebBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkNewWebBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkNewWebBut.ForeColor = System.Drawing.Color.Black
        Me.OkNewWebBut.Location = New System.Drawing.Point(262, 185)
        Me.OkNewWebBut.Name = "OkNewWebBut"
        Me.OkNewWebBut.Size = New System.Drawing.Size(84, 45)
        Me.OkNewWebBut.TabIndex = 4
        Me.OkNewWebBut.Text = "&OK"
        Me.OkNewWebBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OkNewWebBut.UseVisualStyleBackColor = False
        '
        'ExitNewWebBut
        '
        Me.ExitNewWebBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitNewWebBut.BackgroundImage = CType(resources.GetObject("ExitNewWebBut.BackgroundImage"), System.Drawing.Image)
        Me.ExitNewWebBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitNewWebBut.FlatAppearance.BorderSize = 0
        Me.ExitNewWebBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitNewWebBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitNewWebBut.ForeColor = System.Drawing.Color.Black
        Me.ExitNewWebBut.Location = New System.Drawing.Point(161, 185)
        Me.ExitNewWebBut.Name = "ExitNewWebBut"
        Me.ExitNewWebBut.Size = New System.Drawing.Size(84, 45)
        Me.ExitNewWebBut.TabIndex = 5
        Me.ExitNewWebBut.Text = " E&xit"
        Me.ExitNewWebBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitNewWebBut.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(344, 100)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 189)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.listNameLabel)
        Me.topPanel.Controls.Add(Me.Label1)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(588, 42)
        Me.topPanel.TabIndex = 8
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(463, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 60
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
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
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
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
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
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
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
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
        'listNameLabel
        '
        Me.listNameLabel.AutoSize = True
        Me.listNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.listNameLabel.ForeColor = System.Drawing.Color.Black
        Me.listNameLabel.Location = New System.Drawing.Point(206, 16)
        Me.listNameLabel.Name = "listNameLabel"
        Me.listNameLabel.Size = New System.Drawing.Size(39, 13)
        Me.listNameLabel.TabIndex = 7
        Me.listNameLabel.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "  Document Manager"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.butbar1
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.helpbox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 410)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(588, 38)
        Me.Panel2.TabIndex = 9
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(12, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(564, 18)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Tag = "Sample Company  01 23456789    info@samplecompany.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'docmanform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(588, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.newDocPanel)
        Me.Controls.Add(Me.NewWebPanel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DocList)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.butPanel)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(604, 719)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "docmanform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "598, 466"
        Me.Text = "Form1"
        Me.butPanel.ResumeLayout(False)
        Me.newDocPanel.ResumeLayout(False)
        Me.newDocPanel.PerformLayout()
        Me.NewWebPanel.ResumeLayout(False)
        Me.NewWebPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocList As System.Windows.Forms.ListView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Colrecnum As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColDocname As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExitBut As System.Windows.Forms.Button
    Friend WithEvents adddocBut As System.Windows.Forms.Button
    Friend WithEvents AddWebBut As System.Windows.Forms.Button
    Friend WithEvents DelDocBut As System.Windows.Forms.Button
    Friend WithEvents ShowDocBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents listNameLabel As System.Windows.Forms.Label
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents butPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents NewWebPanel As System.Windows.Forms.Panel
    Friend WithEvents EmailOpt As System.Windows.Forms.RadioButton
    Friend WithEvents OkNewWebBut As System.Windows.Forms.Button
    Friend WithEvents ExitNewWebBut As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WebNoteBox As System.Windows.Forms.TextBox
    Friend WithEvents WebAddbox As System.Windows.Forms.TextBox
    Friend WithEvents WebOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents newDocPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NewNoteBox As System.Windows.Forms.TextBox
    Friend WithEvents docOKsave As System.Windows.Forms.Button
    Friend WithEvents ExitNewDocBut As System.Windows.Forms.Button
    Friend WithEvents fileLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
