<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lbQuestion = New System.Windows.Forms.Label
        Me.pbWizardBanner = New System.Windows.Forms.PictureBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnYesDatabase = New System.Windows.Forms.Button
        Me.btnNoDatabase = New System.Windows.Forms.Button
        Me.lb1 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.tbRefer = New System.Windows.Forms.TextBox
        Me.lb5 = New System.Windows.Forms.Label
        Me.tbName = New System.Windows.Forms.TextBox
        Me.tbCompany = New System.Windows.Forms.TextBox
        Me.tbEmail = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.tbVoucher = New System.Windows.Forms.TextBox
        Me.lb6 = New System.Windows.Forms.Label
        Me.lb7 = New System.Windows.Forms.Label
        CType(Me.pbWizardBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(654, 498)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderWidth = 2
        Me.RectangleShape2.CornerRadius = 10
        Me.RectangleShape2.FillColor = System.Drawing.Color.White
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(120, 241)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(420, 217)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(100, 107)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(460, 95)
        '
        'lbQuestion
        '
        Me.lbQuestion.BackColor = System.Drawing.Color.White
        Me.lbQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQuestion.ForeColor = System.Drawing.Color.Black
        Me.lbQuestion.Location = New System.Drawing.Point(153, 114)
        Me.lbQuestion.Name = "lbQuestion"
        Me.lbQuestion.Size = New System.Drawing.Size(342, 73)
        Me.lbQuestion.TabIndex = 2
        Me.lbQuestion.Text = "question"
        Me.lbQuestion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbWizardBanner
        '
        Me.pbWizardBanner.Location = New System.Drawing.Point(16, 14)
        Me.pbWizardBanner.Name = "pbWizardBanner"
        Me.pbWizardBanner.Size = New System.Drawing.Size(620, 72)
        Me.pbWizardBanner.TabIndex = 0
        Me.pbWizardBanner.TabStop = False
        '
        'btnNext
        '
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(555, 418)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 7
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnYesDatabase
        '
        Me.btnYesDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYesDatabase.ForeColor = System.Drawing.Color.Black
        Me.btnYesDatabase.Location = New System.Drawing.Point(354, 295)
        Me.btnYesDatabase.Name = "btnYesDatabase"
        Me.btnYesDatabase.Size = New System.Drawing.Size(75, 23)
        Me.btnYesDatabase.TabIndex = 1
        Me.btnYesDatabase.Text = "Yes"
        Me.btnYesDatabase.UseVisualStyleBackColor = True
        '
        'btnNoDatabase
        '
        Me.btnNoDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoDatabase.ForeColor = System.Drawing.Color.Black
        Me.btnNoDatabase.Location = New System.Drawing.Point(229, 295)
        Me.btnNoDatabase.Name = "btnNoDatabase"
        Me.btnNoDatabase.Size = New System.Drawing.Size(75, 23)
        Me.btnNoDatabase.TabIndex = 0
        Me.btnNoDatabase.Text = "No"
        Me.btnNoDatabase.UseVisualStyleBackColor = True
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.BackColor = System.Drawing.Color.White
        Me.lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.Black
        Me.lb1.Location = New System.Drawing.Point(196, 278)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(71, 17)
        Me.lb1.TabIndex = 6
        Me.lb1.Text = "Full Name"
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.BackColor = System.Drawing.Color.White
        Me.lb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.Color.Black
        Me.lb2.Location = New System.Drawing.Point(159, 303)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(108, 17)
        Me.lb2.TabIndex = 7
        Me.lb2.Text = "Company Name"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.BackColor = System.Drawing.Color.White
        Me.lb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.Color.Black
        Me.lb3.Location = New System.Drawing.Point(164, 253)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(98, 17)
        Me.lb3.TabIndex = 8
        Me.lb3.Text = "Email Address"
        '
        'lb4
        '
        Me.lb4.AutoSize = True
        Me.lb4.BackColor = System.Drawing.Color.White
        Me.lb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.ForeColor = System.Drawing.Color.Black
        Me.lb4.Location = New System.Drawing.Point(131, 364)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(271, 17)
        Me.lb4.TabIndex = 9
        Me.lb4.Text = "How did you find out about PelvoTix"
        '
        'tbRefer
        '
        Me.tbRefer.BackColor = System.Drawing.Color.White
        Me.tbRefer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRefer.ForeColor = System.Drawing.Color.Black
        Me.tbRefer.Location = New System.Drawing.Point(134, 385)
        Me.tbRefer.MaxLength = 254
        Me.tbRefer.Multiline = True
        Me.tbRefer.Name = "tbRefer"
        Me.tbRefer.Size = New System.Drawing.Size(385, 45)
        Me.tbRefer.TabIndex = 6
        '
        'lb5
        '
        Me.lb5.AutoSize = True
        Me.lb5.BackColor = System.Drawing.Color.White
        Me.lb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.ForeColor = System.Drawing.Color.Black
        Me.lb5.Location = New System.Drawing.Point(239, 435)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(282, 13)
        Me.lb5.TabIndex = 11
        Me.lb5.Text = "This information is for ZenteLio research purposes only"
        '
        'tbName
        '
        Me.tbName.BackColor = System.Drawing.Color.White
        Me.tbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbName.ForeColor = System.Drawing.Color.Black
        Me.tbName.Location = New System.Drawing.Point(268, 276)
        Me.tbName.MaxLength = 254
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(251, 23)
        Me.tbName.TabIndex = 3
        '
        'tbCompany
        '
        Me.tbCompany.BackColor = System.Drawing.Color.White
        Me.tbCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCompany.ForeColor = System.Drawing.Color.Black
        Me.tbCompany.Location = New System.Drawing.Point(268, 301)
        Me.tbCompany.MaxLength = 100
        Me.tbCompany.Name = "tbCompany"
        Me.tbCompany.Size = New System.Drawing.Size(251, 23)
        Me.tbCompany.TabIndex = 4
        '
        'tbEmail
        '
        Me.tbEmail.BackColor = System.Drawing.Color.White
        Me.tbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEmail.ForeColor = System.Drawing.Color.Black
        Me.tbEmail.Location = New System.Drawing.Point(268, 250)
        Me.tbEmail.MaxLength = 100
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(251, 23)
        Me.tbEmail.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 476)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(654, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 285
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.AutoSize = False
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(550, 17)
        Me.ssStatus.Text = "ssStatus"
        Me.ssStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbVoucher
        '
        Me.tbVoucher.BackColor = System.Drawing.Color.White
        Me.tbVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVoucher.ForeColor = System.Drawing.Color.Black
        Me.tbVoucher.Location = New System.Drawing.Point(268, 327)
        Me.tbVoucher.MaxLength = 100
        Me.tbVoucher.Name = "tbVoucher"
        Me.tbVoucher.Size = New System.Drawing.Size(181, 23)
        Me.tbVoucher.TabIndex = 5
        '
        'lb6
        '
        Me.lb6.AutoSize = True
        Me.lb6.BackColor = System.Drawing.Color.White
        Me.lb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb6.ForeColor = System.Drawing.Color.Black
        Me.lb6.Location = New System.Drawing.Point(169, 329)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(98, 17)
        Me.lb6.TabIndex = 287
        Me.lb6.Text = "Voucher Code"
        '
        'lb7
        '
        Me.lb7.AutoSize = True
        Me.lb7.BackColor = System.Drawing.Color.White
        Me.lb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb7.ForeColor = System.Drawing.Color.Black
        Me.lb7.Location = New System.Drawing.Point(449, 331)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(70, 13)
        Me.lb7.TabIndex = 288
        Me.lb7.Text = "(If applicable)"
        '
        'frmWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 498)
        Me.Controls.Add(Me.lb7)
        Me.Controls.Add(Me.tbVoucher)
        Me.Controls.Add(Me.lb6)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.tbCompany)
        Me.Controls.Add(Me.tbName)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me.tbRefer)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.btnNoDatabase)
        Me.Controls.Add(Me.btnYesDatabase)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lbQuestion)
        Me.Controls.Add(Me.pbWizardBanner)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelvoTix: Setup Wizard"
        CType(Me.pbWizardBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbWizardBanner As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lbQuestion As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnYesDatabase As System.Windows.Forms.Button
    Friend WithEvents btnNoDatabase As System.Windows.Forms.Button
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents tbRefer As System.Windows.Forms.TextBox
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents tbCompany As System.Windows.Forms.TextBox
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tbVoucher As System.Windows.Forms.TextBox
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents lb7 As System.Windows.Forms.Label
End Class
