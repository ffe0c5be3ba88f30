<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemplateEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemplateEditor))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnFont = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.rtbReport = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
        Me.flp = New System.Windows.Forms.FlowLayoutPanel
        Me.btnSaveAs = New System.Windows.Forms.Button
        Me.pQuestion = New System.Windows.Forms.Panel
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnNewExisting = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNewBlank = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.lbFLPHeader = New System.Windows.Forms.Label
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnPreviewNext = New System.Windows.Forms.Button
        Me.btnPreviewPrevious = New System.Windows.Forms.Button
        Me.pbHelp33 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1.SuspendLayout()
        Me.pQuestion.SuspendLayout()
        CType(Me.pbHelp33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 652)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(994, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 285
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'btnFont
        '
        Me.btnFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFont.ForeColor = System.Drawing.Color.Black
        Me.btnFont.Location = New System.Drawing.Point(875, 619)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(102, 23)
        Me.btnFont.TabIndex = 293
        Me.btnFont.Text = "Change Font"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(430, 610)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 40)
        Me.btnSave.TabIndex = 292
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'rtbReport
        '
        Me.rtbReport.DetectUrls = False
        Me.rtbReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbReport.HideSelection = False
        Me.rtbReport.Location = New System.Drawing.Point(212, 25)
        Me.rtbReport.Name = "rtbReport"
        Me.rtbReport.Size = New System.Drawing.Size(770, 579)
        Me.rtbReport.TabIndex = 294
        Me.rtbReport.Text = ""
        '
        'flp
        '
        Me.flp.AutoScroll = True
        Me.flp.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flp.Location = New System.Drawing.Point(12, 54)
        Me.flp.Name = "flp"
        Me.flp.Padding = New System.Windows.Forms.Padding(0, 0, 16, 0)
        Me.flp.Size = New System.Drawing.Size(194, 550)
        Me.flp.TabIndex = 291
        Me.flp.WrapContents = False
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveAs.ForeColor = System.Drawing.Color.Black
        Me.btnSaveAs.Location = New System.Drawing.Point(321, 610)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(103, 40)
        Me.btnSaveAs.TabIndex = 295
        Me.btnSaveAs.Text = "Save As"
        Me.btnSaveAs.UseVisualStyleBackColor = True
        '
        'pQuestion
        '
        Me.pQuestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pQuestion.Controls.Add(Me.PictureBox1)
        Me.pQuestion.Controls.Add(Me.btnExit)
        Me.pQuestion.Controls.Add(Me.btnEdit)
        Me.pQuestion.Controls.Add(Me.btnNewExisting)
        Me.pQuestion.Controls.Add(Me.Label1)
        Me.pQuestion.Controls.Add(Me.btnNewBlank)
        Me.pQuestion.Location = New System.Drawing.Point(250, 225)
        Me.pQuestion.Name = "pQuestion"
        Me.pQuestion.Size = New System.Drawing.Size(500, 182)
        Me.pQuestion.TabIndex = 299
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(163, 139)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(182, 27)
        Me.btnExit.TabIndex = 307
        Me.btnExit.Text = "Exit from Template Editor"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Location = New System.Drawing.Point(42, 99)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(424, 27)
        Me.btnEdit.TabIndex = 306
        Me.btnEdit.Text = "Edit/change an existing Template"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnNewExisting
        '
        Me.btnNewExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewExisting.ForeColor = System.Drawing.Color.Black
        Me.btnNewExisting.Location = New System.Drawing.Point(42, 66)
        Me.btnNewExisting.Name = "btnNewExisting"
        Me.btnNewExisting.Size = New System.Drawing.Size(424, 27)
        Me.btnNewExisting.TabIndex = 305
        Me.btnNewExisting.Text = "Create a New template based on an existing template"
        Me.btnNewExisting.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 15)
        Me.Label1.TabIndex = 299
        Me.Label1.Text = "Would you like to:"
        '
        'btnNewBlank
        '
        Me.btnNewBlank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewBlank.ForeColor = System.Drawing.Color.Black
        Me.btnNewBlank.Location = New System.Drawing.Point(42, 33)
        Me.btnNewBlank.Name = "btnNewBlank"
        Me.btnNewBlank.Size = New System.Drawing.Size(424, 27)
        Me.btnNewBlank.TabIndex = 304
        Me.btnNewBlank.Text = "Create a brand New Template from a blank one"
        Me.btnNewBlank.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.ShowApply = True
        Me.FontDialog1.ShowColor = True
        '
        'lbFLPHeader
        '
        Me.lbFLPHeader.AutoSize = True
        Me.lbFLPHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFLPHeader.Location = New System.Drawing.Point(16, 25)
        Me.lbFLPHeader.Name = "lbFLPHeader"
        Me.lbFLPHeader.Size = New System.Drawing.Size(125, 17)
        Me.lbFLPHeader.TabIndex = 300
        Me.lbFLPHeader.Text = "Select Template"
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.Black
        Me.btnPreview.Location = New System.Drawing.Point(728, 610)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(103, 40)
        Me.btnPreview.TabIndex = 301
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnPreviewNext
        '
        Me.btnPreviewNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewNext.ForeColor = System.Drawing.Color.Black
        Me.btnPreviewNext.Location = New System.Drawing.Point(837, 615)
        Me.btnPreviewNext.Name = "btnPreviewNext"
        Me.btnPreviewNext.Size = New System.Drawing.Size(32, 31)
        Me.btnPreviewNext.TabIndex = 302
        Me.btnPreviewNext.Text = ">"
        Me.btnPreviewNext.UseVisualStyleBackColor = True
        '
        'btnPreviewPrevious
        '
        Me.btnPreviewPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewPrevious.ForeColor = System.Drawing.Color.Black
        Me.btnPreviewPrevious.Location = New System.Drawing.Point(690, 615)
        Me.btnPreviewPrevious.Name = "btnPreviewPrevious"
        Me.btnPreviewPrevious.Size = New System.Drawing.Size(32, 31)
        Me.btnPreviewPrevious.TabIndex = 303
        Me.btnPreviewPrevious.Text = "<"
        Me.btnPreviewPrevious.UseVisualStyleBackColor = True
        '
        'pbHelp33
        '
        Me.pbHelp33.Image = My.Resources.Resources.help_16x16
        Me.pbHelp33.Location = New System.Drawing.Point(977, 1)
        Me.pbHelp33.Name = "pbHelp33"
        Me.pbHelp33.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp33.TabIndex = 333
        Me.pbHelp33.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.help_16x16
        Me.PictureBox1.Location = New System.Drawing.Point(479, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 334
        Me.PictureBox1.TabStop = False
        '
        'frmTemplateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 674)
        Me.Controls.Add(Me.pbHelp33)
        Me.Controls.Add(Me.btnPreviewPrevious)
        Me.Controls.Add(Me.btnPreviewNext)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.lbFLPHeader)
        Me.Controls.Add(Me.btnSaveAs)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.flp)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pQuestion)
        Me.Controls.Add(Me.rtbReport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTemplateEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelvoTix: Template Editor"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pQuestion.ResumeLayout(False)
        Me.pQuestion.PerformLayout()
        CType(Me.pbHelp33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents rtbReport As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents flp As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSaveAs As System.Windows.Forms.Button
    Friend WithEvents pQuestion As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents lbFLPHeader As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPreviewNext As System.Windows.Forms.Button
    Friend WithEvents btnPreviewPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNewBlank As System.Windows.Forms.Button
    Friend WithEvents btnNewExisting As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents pbHelp33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
