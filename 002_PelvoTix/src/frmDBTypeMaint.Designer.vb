<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBTypeMaint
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
        Me.pbHelp14 = New System.Windows.Forms.PictureBox
        Me.lbCompaniesUsingType = New System.Windows.Forms.Label
        Me.btnUpdateType = New System.Windows.Forms.Button
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip
        Me.btnDelType = New System.Windows.Forms.Button
        Me.btnNewType = New System.Windows.Forms.Button
        Me.lbType = New System.Windows.Forms.Label
        Me.lvTypes = New System.Windows.Forms.ListView
        Me.lvCompanyUsing = New System.Windows.Forms.ListView
        CType(Me.pbHelp14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbHelp14
        '
        Me.pbHelp14.Image = My.Resources.Resources.help_16x16
        Me.pbHelp14.Location = New System.Drawing.Point(2, 2)
        Me.pbHelp14.Name = "pbHelp14"
        Me.pbHelp14.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp14.TabIndex = 343
        Me.pbHelp14.TabStop = False
        '
        'lbCompaniesUsingType
        '
        Me.lbCompaniesUsingType.AutoSize = True
        Me.lbCompaniesUsingType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompaniesUsingType.Location = New System.Drawing.Point(10, 216)
        Me.lbCompaniesUsingType.Name = "lbCompaniesUsingType"
        Me.lbCompaniesUsingType.Size = New System.Drawing.Size(138, 13)
        Me.lbCompaniesUsingType.TabIndex = 342
        Me.lbCompaniesUsingType.Text = "lbCompaniesUsingType"
        '
        'btnUpdateType
        '
        Me.btnUpdateType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateType.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateType.Location = New System.Drawing.Point(264, 91)
        Me.btnUpdateType.Name = "btnUpdateType"
        Me.btnUpdateType.Size = New System.Drawing.Size(129, 50)
        Me.btnUpdateType.TabIndex = 340
        Me.btnUpdateType.Text = "Update Type"
        Me.btnUpdateType.UseVisualStyleBackColor = True
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(59, 17)
        Me.ssStatus.Text = "ssStatus1"
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 366)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(404, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 339
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'btnDelType
        '
        Me.btnDelType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelType.ForeColor = System.Drawing.Color.Black
        Me.btnDelType.Location = New System.Drawing.Point(264, 147)
        Me.btnDelType.Name = "btnDelType"
        Me.btnDelType.Size = New System.Drawing.Size(129, 50)
        Me.btnDelType.TabIndex = 338
        Me.btnDelType.Text = "Delete Type"
        Me.btnDelType.UseVisualStyleBackColor = True
        '
        'btnNewType
        '
        Me.btnNewType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewType.ForeColor = System.Drawing.Color.Black
        Me.btnNewType.Location = New System.Drawing.Point(264, 35)
        Me.btnNewType.Name = "btnNewType"
        Me.btnNewType.Size = New System.Drawing.Size(129, 50)
        Me.btnNewType.TabIndex = 337
        Me.btnNewType.Text = "New Type"
        Me.btnNewType.UseVisualStyleBackColor = True
        '
        'lbType
        '
        Me.lbType.AutoSize = True
        Me.lbType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbType.Location = New System.Drawing.Point(10, 22)
        Me.lbType.Name = "lbType"
        Me.lbType.Size = New System.Drawing.Size(45, 13)
        Me.lbType.TabIndex = 336
        Me.lbType.Text = "lbType"
        '
        'lvTypes
        '
        Me.lvTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvTypes.ForeColor = System.Drawing.Color.Black
        Me.lvTypes.FullRowSelect = True
        Me.lvTypes.GridLines = True
        Me.lvTypes.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvTypes.HideSelection = False
        Me.lvTypes.Location = New System.Drawing.Point(13, 35)
        Me.lvTypes.MultiSelect = False
        Me.lvTypes.Name = "lvTypes"
        Me.lvTypes.Size = New System.Drawing.Size(245, 162)
        Me.lvTypes.TabIndex = 344
        Me.lvTypes.UseCompatibleStateImageBehavior = False
        Me.lvTypes.View = System.Windows.Forms.View.Details
        '
        'lvCompanyUsing
        '
        Me.lvCompanyUsing.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCompanyUsing.FullRowSelect = True
        Me.lvCompanyUsing.GridLines = True
        Me.lvCompanyUsing.HideSelection = False
        Me.lvCompanyUsing.Location = New System.Drawing.Point(13, 232)
        Me.lvCompanyUsing.MultiSelect = False
        Me.lvCompanyUsing.Name = "lvCompanyUsing"
        Me.lvCompanyUsing.Size = New System.Drawing.Size(379, 131)
        Me.lvCompanyUsing.TabIndex = 345
        Me.lvCompanyUsing.UseCompatibleStateImageBehavior = False
        Me.lvCompanyUsing.View = System.Windows.Forms.View.Details
        '
        'frmDBTypeMaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 388)
        Me.Controls.Add(Me.lvCompanyUsing)
        Me.Controls.Add(Me.lvTypes)
        Me.Controls.Add(Me.pbHelp14)
        Me.Controls.Add(Me.lbCompaniesUsingType)
        Me.Controls.Add(Me.btnUpdateType)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.btnDelType)
        Me.Controls.Add(Me.btnNewType)
        Me.Controls.Add(Me.lbType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDBTypeMaint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDBTypeMaint"
        CType(Me.pbHelp14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbHelp14 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCompaniesUsingType As System.Windows.Forms.Label
    Friend WithEvents btnUpdateType As System.Windows.Forms.Button
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents btnDelType As System.Windows.Forms.Button
    Friend WithEvents btnNewType As System.Windows.Forms.Button
    Friend WithEvents lbType As System.Windows.Forms.Label
    Friend WithEvents lvTypes As System.Windows.Forms.ListView
    Friend WithEvents lvCompanyUsing As System.Windows.Forms.ListView
End Class
