<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserFieldsMaint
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbUserFieldName1 = New System.Windows.Forms.TextBox
        Me.cbUserFieldType1 = New System.Windows.Forms.ComboBox
        Me.cbUserFieldType2 = New System.Windows.Forms.ComboBox
        Me.tbUserFieldName2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbUserFieldType3 = New System.Windows.Forms.ComboBox
        Me.tbUserFieldName3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.pbHelp25 = New System.Windows.Forms.PictureBox
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        CType(Me.pbHelp25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Field 1"
        '
        'tbUserFieldName1
        '
        Me.tbUserFieldName1.Location = New System.Drawing.Point(138, 50)
        Me.tbUserFieldName1.MaxLength = 20
        Me.tbUserFieldName1.Name = "tbUserFieldName1"
        Me.tbUserFieldName1.Size = New System.Drawing.Size(123, 20)
        Me.tbUserFieldName1.TabIndex = 1
        '
        'cbUserFieldType1
        '
        Me.cbUserFieldType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUserFieldType1.FormattingEnabled = True
        Me.cbUserFieldType1.Items.AddRange(New Object() {"TEXT", "DATE", "NUMBER"})
        Me.cbUserFieldType1.Location = New System.Drawing.Point(267, 50)
        Me.cbUserFieldType1.Name = "cbUserFieldType1"
        Me.cbUserFieldType1.Size = New System.Drawing.Size(121, 21)
        Me.cbUserFieldType1.TabIndex = 2
        '
        'cbUserFieldType2
        '
        Me.cbUserFieldType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUserFieldType2.FormattingEnabled = True
        Me.cbUserFieldType2.Items.AddRange(New Object() {"TEXT", "DATE", "NUMBER"})
        Me.cbUserFieldType2.Location = New System.Drawing.Point(267, 77)
        Me.cbUserFieldType2.Name = "cbUserFieldType2"
        Me.cbUserFieldType2.Size = New System.Drawing.Size(121, 21)
        Me.cbUserFieldType2.TabIndex = 5
        '
        'tbUserFieldName2
        '
        Me.tbUserFieldName2.Location = New System.Drawing.Point(138, 77)
        Me.tbUserFieldName2.MaxLength = 20
        Me.tbUserFieldName2.Name = "tbUserFieldName2"
        Me.tbUserFieldName2.Size = New System.Drawing.Size(123, 20)
        Me.tbUserFieldName2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(60, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "User Field 2"
        '
        'cbUserFieldType3
        '
        Me.cbUserFieldType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUserFieldType3.FormattingEnabled = True
        Me.cbUserFieldType3.Items.AddRange(New Object() {"TEXT", "DATE", "NUMBER"})
        Me.cbUserFieldType3.Location = New System.Drawing.Point(267, 105)
        Me.cbUserFieldType3.Name = "cbUserFieldType3"
        Me.cbUserFieldType3.Size = New System.Drawing.Size(121, 21)
        Me.cbUserFieldType3.TabIndex = 8
        '
        'tbUserFieldName3
        '
        Me.tbUserFieldName3.Location = New System.Drawing.Point(138, 105)
        Me.tbUserFieldName3.MaxLength = 20
        Me.tbUserFieldName3.Name = "tbUserFieldName3"
        Me.tbUserFieldName3.Size = New System.Drawing.Size(123, 20)
        Me.tbUserFieldName3.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(60, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "User Field 3"
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(365, 144)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 43)
        Me.btnUpdate.TabIndex = 9
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'pbHelp25
        '
        Me.pbHelp25.Image = Global.PelvoTix.My.Resources.Resources.help_16x16
        Me.pbHelp25.Location = New System.Drawing.Point(1, 2)
        Me.pbHelp25.Name = "pbHelp25"
        Me.pbHelp25.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp25.TabIndex = 336
        Me.pbHelp25.TabStop = False
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 195)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(463, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 337
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'frmUserFieldsMaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 217)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.pbHelp25)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.cbUserFieldType3)
        Me.Controls.Add(Me.tbUserFieldName3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbUserFieldType2)
        Me.Controls.Add(Me.tbUserFieldName2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbUserFieldType1)
        Me.Controls.Add(Me.tbUserFieldName1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserFieldsMaint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PelvoTix: User Field Maintenance"
        CType(Me.pbHelp25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbUserFieldName1 As System.Windows.Forms.TextBox
    Friend WithEvents cbUserFieldType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbUserFieldType2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbUserFieldName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbUserFieldType3 As System.Windows.Forms.ComboBox
    Friend WithEvents tbUserFieldName3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents pbHelp25 As System.Windows.Forms.PictureBox
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
End Class
