<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailForm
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
        Me.FromLabel = New System.Windows.Forms.Label
        Me.ToLabel = New System.Windows.Forms.Label
        Me.SubjectLabel = New System.Windows.Forms.Label
        Me.AttachLabel = New System.Windows.Forms.Label
        Me.FromTxt = New System.Windows.Forms.TextBox
        Me.ToTxt = New System.Windows.Forms.TextBox
        Me.SubjectTxt = New System.Windows.Forms.TextBox
        Me.MessageTxt = New System.Windows.Forms.TextBox
        Me.Attachlst = New System.Windows.Forms.ListBox
        Me.lheadCk = New System.Windows.Forms.CheckBox
        Me.sendBut = New System.Windows.Forms.Button
        Me.cancelBut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'FromLabel
        '
        Me.FromLabel.BackColor = System.Drawing.Color.Transparent
        Me.FromLabel.Location = New System.Drawing.Point(12, 15)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(70, 20)
        Me.FromLabel.TabIndex = 0
        Me.FromLabel.Text = "&From"
        '
        'ToLabel
        '
        Me.ToLabel.BackColor = System.Drawing.Color.Transparent
        Me.ToLabel.Location = New System.Drawing.Point(12, 45)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(70, 20)
        Me.ToLabel.TabIndex = 2
        Me.ToLabel.Text = "&To"
        '
        'SubjectLabel
        '
        Me.SubjectLabel.BackColor = System.Drawing.Color.Transparent
        Me.SubjectLabel.Location = New System.Drawing.Point(12, 75)
        Me.SubjectLabel.Name = "SubjectLabel"
        Me.SubjectLabel.Size = New System.Drawing.Size(70, 20)
        Me.SubjectLabel.TabIndex = 4
        Me.SubjectLabel.Text = "&Subject"
        '
        'AttachLabel
        '
        Me.AttachLabel.BackColor = System.Drawing.Color.Transparent
        Me.AttachLabel.Location = New System.Drawing.Point(12, 335)
        Me.AttachLabel.Name = "AttachLabel"
        Me.AttachLabel.Size = New System.Drawing.Size(70, 20)
        Me.AttachLabel.TabIndex = 7
        Me.AttachLabel.Text = "Attached"
        '
        'FromTxt
        '
        Me.FromTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromTxt.Location = New System.Drawing.Point(88, 12)
        Me.FromTxt.Name = "FromTxt"
        Me.FromTxt.Size = New System.Drawing.Size(440, 22)
        Me.FromTxt.TabIndex = 1
        '
        'ToTxt
        '
        Me.ToTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToTxt.Location = New System.Drawing.Point(88, 42)
        Me.ToTxt.Name = "ToTxt"
        Me.ToTxt.Size = New System.Drawing.Size(440, 22)
        Me.ToTxt.TabIndex = 3
        '
        'SubjectTxt
        '
        Me.SubjectTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubjectTxt.Location = New System.Drawing.Point(88, 72)
        Me.SubjectTxt.Name = "SubjectTxt"
        Me.SubjectTxt.Size = New System.Drawing.Size(440, 22)
        Me.SubjectTxt.TabIndex = 5
        '
        'MessageTxt
        '
        Me.MessageTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageTxt.Location = New System.Drawing.Point(12, 104)
        Me.MessageTxt.Multiline = True
        Me.MessageTxt.Name = "MessageTxt"
        Me.MessageTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessageTxt.Size = New System.Drawing.Size(516, 220)
        Me.MessageTxt.TabIndex = 6
        '
        'Attachlst
        '
        Me.Attachlst.Location = New System.Drawing.Point(88, 332)
        Me.Attachlst.Name = "Attachlst"
        Me.Attachlst.Size = New System.Drawing.Size(440, 43)
        Me.Attachlst.TabIndex = 8
        Me.Attachlst.TabStop = False
        '
        'lheadCk
        '
        Me.lheadCk.BackColor = System.Drawing.Color.Transparent
        Me.lheadCk.Location = New System.Drawing.Point(12, 387)
        Me.lheadCk.Name = "lheadCk"
        Me.lheadCk.Size = New System.Drawing.Size(250, 24)
        Me.lheadCk.TabIndex = 9
        Me.lheadCk.Text = "Send with &Letterhead"
        Me.lheadCk.UseVisualStyleBackColor = False
        '
        'sendBut
        '
        Me.sendBut.Location = New System.Drawing.Point(316, 383)
        Me.sendBut.Name = "sendBut"
        Me.sendBut.Size = New System.Drawing.Size(100, 32)
        Me.sendBut.TabIndex = 10
        Me.sendBut.Text = "Se&nd"
        '
        'cancelBut
        '
        Me.cancelBut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelBut.Location = New System.Drawing.Point(428, 383)
        Me.cancelBut.Name = "cancelBut"
        Me.cancelBut.Size = New System.Drawing.Size(100, 32)
        Me.cancelBut.TabIndex = 11
        Me.cancelBut.Text = "&Cancel"
        '
        'EmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.cancelBut
        Me.ClientSize = New System.Drawing.Size(540, 427)
        Me.Controls.Add(Me.cancelBut)
        Me.Controls.Add(Me.sendBut)
        Me.Controls.Add(Me.lheadCk)
        Me.Controls.Add(Me.Attachlst)
        Me.Controls.Add(Me.AttachLabel)
        Me.Controls.Add(Me.MessageTxt)
        Me.Controls.Add(Me.SubjectTxt)
        Me.Controls.Add(Me.SubjectLabel)
        Me.Controls.Add(Me.ToTxt)
        Me.Controls.Add(Me.ToLabel)
        Me.Controls.Add(Me.FromTxt)
        Me.Controls.Add(Me.FromLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmailForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents SubjectLabel As System.Windows.Forms.Label
    Friend WithEvents AttachLabel As System.Windows.Forms.Label
    Friend WithEvents FromTxt As System.Windows.Forms.TextBox
    Friend WithEvents ToTxt As System.Windows.Forms.TextBox
    Friend WithEvents SubjectTxt As System.Windows.Forms.TextBox
    Friend WithEvents MessageTxt As System.Windows.Forms.TextBox
    Friend WithEvents Attachlst As System.Windows.Forms.ListBox
    Friend WithEvents lheadCk As System.Windows.Forms.CheckBox
    Friend WithEvents sendBut As System.Windows.Forms.Button
    Friend WithEvents cancelBut As System.Windows.Forms.Button
End Class
