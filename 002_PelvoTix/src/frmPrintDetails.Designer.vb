<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintDetails))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.flpTemplates = New System.Windows.Forms.FlowLayoutPanel
        Me.btnPageSetup = New System.Windows.Forms.Button
        Me.btnPrintPreview = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.rtbReport = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
        Me.btnSaveFile = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.btnFont = New System.Windows.Forms.Button
        Me.btnSaveFileContactOnly = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbHelp06 = New System.Windows.Forms.PictureBox
        Me.btnTemplateMaint = New System.Windows.Forms.Button
        Me.StatusStrip1.SuspendLayout()
        CType(Me.pbHelp06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 652)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(994, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 284
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'flpTemplates
        '
        Me.flpTemplates.AutoScroll = True
        Me.flpTemplates.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpTemplates.Location = New System.Drawing.Point(12, 49)
        Me.flpTemplates.Name = "flpTemplates"
        Me.flpTemplates.Padding = New System.Windows.Forms.Padding(0, 0, 16, 0)
        Me.flpTemplates.Size = New System.Drawing.Size(177, 554)
        Me.flpTemplates.TabIndex = 0
        Me.flpTemplates.WrapContents = False
        '
        'btnPageSetup
        '
        Me.btnPageSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPageSetup.ForeColor = System.Drawing.Color.Black
        Me.btnPageSetup.Location = New System.Drawing.Point(661, 609)
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(103, 40)
        Me.btnPageSetup.TabIndex = 5
        Me.btnPageSetup.Text = "Page Setup"
        Me.btnPageSetup.UseVisualStyleBackColor = True
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintPreview.ForeColor = System.Drawing.Color.Black
        Me.btnPrintPreview.Location = New System.Drawing.Point(770, 609)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(103, 40)
        Me.btnPrintPreview.TabIndex = 6
        Me.btnPrintPreview.Text = "Print Preview"
        Me.btnPrintPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(879, 609)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'rtbReport
        '
        Me.rtbReport.HideSelection = False
        Me.rtbReport.Location = New System.Drawing.Point(212, 24)
        Me.rtbReport.Name = "rtbReport"
        Me.rtbReport.Size = New System.Drawing.Size(770, 579)
        Me.rtbReport.TabIndex = 290
        Me.rtbReport.Text = ""
        '
        'btnSaveFile
        '
        Me.btnSaveFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveFile.ForeColor = System.Drawing.Color.Black
        Me.btnSaveFile.Location = New System.Drawing.Point(430, 609)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(103, 40)
        Me.btnSaveFile.TabIndex = 3
        Me.btnSaveFile.Text = "Save File"
        Me.btnSaveFile.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Location = New System.Drawing.Point(212, 609)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(103, 40)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit Outside PelvoTix"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.ShowApply = True
        Me.FontDialog1.ShowColor = True
        '
        'btnFont
        '
        Me.btnFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFont.ForeColor = System.Drawing.Color.Black
        Me.btnFont.Location = New System.Drawing.Point(546, 618)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(102, 23)
        Me.btnFont.TabIndex = 4
        Me.btnFont.Text = "Change Font"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'btnSaveFileContactOnly
        '
        Me.btnSaveFileContactOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveFileContactOnly.ForeColor = System.Drawing.Color.Black
        Me.btnSaveFileContactOnly.Location = New System.Drawing.Point(321, 609)
        Me.btnSaveFileContactOnly.Name = "btnSaveFileContactOnly"
        Me.btnSaveFileContactOnly.Size = New System.Drawing.Size(103, 40)
        Me.btnSaveFileContactOnly.TabIndex = 2
        Me.btnSaveFileContactOnly.Text = "Save File To Contact Only"
        Me.btnSaveFileContactOnly.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 17)
        Me.Label1.TabIndex = 296
        Me.Label1.Text = "Select Template"
        '
        'pbHelp06
        '
        Me.pbHelp06.Image = My.Resources.Resources.help_16x16
        Me.pbHelp06.Location = New System.Drawing.Point(976, 2)
        Me.pbHelp06.Name = "pbHelp06"
        Me.pbHelp06.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp06.TabIndex = 335
        Me.pbHelp06.TabStop = False
        '
        'btnTemplateMaint
        '
        Me.btnTemplateMaint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplateMaint.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateMaint.Location = New System.Drawing.Point(12, 609)
        Me.btnTemplateMaint.Name = "btnTemplateMaint"
        Me.btnTemplateMaint.Size = New System.Drawing.Size(160, 40)
        Me.btnTemplateMaint.TabIndex = 336
        Me.btnTemplateMaint.Text = "Create / Amend Template"
        Me.btnTemplateMaint.UseVisualStyleBackColor = True
        '
        'frmPrintDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 674)
        Me.Controls.Add(Me.btnTemplateMaint)
        Me.Controls.Add(Me.pbHelp06)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSaveFileContactOnly)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSaveFile)
        Me.Controls.Add(Me.rtbReport)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.btnPageSetup)
        Me.Controls.Add(Me.flpTemplates)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PelvoTix: Reports"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.pbHelp06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents flpTemplates As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnPageSetup As System.Windows.Forms.Button
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents rtbReport As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents btnSaveFile As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents btnSaveFileContactOnly As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbHelp06 As System.Windows.Forms.PictureBox
    Friend WithEvents btnTemplateMaint As System.Windows.Forms.Button
End Class
