<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyHistory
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
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lvCompanyHistory = New System.Windows.Forms.ListView()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbFilterUser = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbTXDateTo = New System.Windows.Forms.TextBox()
        Me.tbTXDateFrom = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbFilterTXType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbFilterCompany = New System.Windows.Forms.TextBox()
        Me.chkCompanyStarts = New System.Windows.Forms.CheckBox()
        Me.tbFilterFirstName = New System.Windows.Forms.TextBox()
        Me.chkFirstNameStarts = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbFilterLastName = New System.Windows.Forms.TextBox()
        Me.chkLastNameStarts = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.pbHelp15 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.pbHelp15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 652)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(994, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 366
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(129, 17)
        Me.ssStatus.Text = "ToolStripStatusLabel1"
        '
        'lvCompanyHistory
        '
        Me.lvCompanyHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCompanyHistory.FullRowSelect = True
        Me.lvCompanyHistory.GridLines = True
        Me.lvCompanyHistory.HideSelection = False
        Me.lvCompanyHistory.Location = New System.Drawing.Point(12, 82)
        Me.lvCompanyHistory.MultiSelect = False
        Me.lvCompanyHistory.Name = "lvCompanyHistory"
        Me.lvCompanyHistory.Size = New System.Drawing.Size(970, 567)
        Me.lvCompanyHistory.TabIndex = 10
        Me.lvCompanyHistory.UseCompatibleStateImageBehavior = False
        Me.lvCompanyHistory.View = System.Windows.Forms.View.Details
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Location = New System.Drawing.Point(907, 11)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 57)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Refresh List"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 370
        Me.Label10.Text = "Filter By User"
        '
        'cbFilterUser
        '
        Me.cbFilterUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilterUser.FormattingEnabled = True
        Me.cbFilterUser.Location = New System.Drawing.Point(120, 6)
        Me.cbFilterUser.Name = "cbFilterUser"
        Me.cbFilterUser.Size = New System.Drawing.Size(186, 21)
        Me.cbFilterUser.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 13)
        Me.Label14.TabIndex = 375
        Me.Label14.Text = "Transaction Date"
        '
        'tbTXDateTo
        '
        Me.tbTXDateTo.Location = New System.Drawing.Point(241, 30)
        Me.tbTXDateTo.MaxLength = 10
        Me.tbTXDateTo.Name = "tbTXDateTo"
        Me.tbTXDateTo.Size = New System.Drawing.Size(65, 20)
        Me.tbTXDateTo.TabIndex = 2
        '
        'tbTXDateFrom
        '
        Me.tbTXDateFrom.Location = New System.Drawing.Point(152, 30)
        Me.tbTXDateFrom.MaxLength = 10
        Me.tbTXDateFrom.Name = "tbTXDateFrom"
        Me.tbTXDateFrom.Size = New System.Drawing.Size(65, 20)
        Me.tbTXDateFrom.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 372
        Me.Label3.Text = "To"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(119, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 371
        Me.Label2.Text = "From"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 377
        Me.Label1.Text = "Filter by Type"
        '
        'cbFilterTXType
        '
        Me.cbFilterTXType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilterTXType.FormattingEnabled = True
        Me.cbFilterTXType.Items.AddRange(New Object() {"", "CREATED", "IMPORTED", "UPDATED", "DELETED", "VIEWED"})
        Me.cbFilterTXType.Location = New System.Drawing.Point(120, 52)
        Me.cbFilterTXType.Name = "cbFilterTXType"
        Me.cbFilterTXType.Size = New System.Drawing.Size(186, 21)
        Me.cbFilterTXType.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(384, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 13)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "Filter By Company"
        '
        'tbFilterCompany
        '
        Me.tbFilterCompany.Location = New System.Drawing.Point(491, 8)
        Me.tbFilterCompany.MaxLength = 100
        Me.tbFilterCompany.Name = "tbFilterCompany"
        Me.tbFilterCompany.Size = New System.Drawing.Size(159, 20)
        Me.tbFilterCompany.TabIndex = 4
        '
        'chkCompanyStarts
        '
        Me.chkCompanyStarts.AutoSize = True
        Me.chkCompanyStarts.Location = New System.Drawing.Point(656, 10)
        Me.chkCompanyStarts.Name = "chkCompanyStarts"
        Me.chkCompanyStarts.Size = New System.Drawing.Size(53, 17)
        Me.chkCompanyStarts.TabIndex = 5
        Me.chkCompanyStarts.Text = "Starts"
        Me.chkCompanyStarts.UseVisualStyleBackColor = True
        '
        'tbFilterFirstName
        '
        Me.tbFilterFirstName.Location = New System.Drawing.Point(491, 56)
        Me.tbFilterFirstName.MaxLength = 100
        Me.tbFilterFirstName.Name = "tbFilterFirstName"
        Me.tbFilterFirstName.Size = New System.Drawing.Size(159, 20)
        Me.tbFilterFirstName.TabIndex = 8
        '
        'chkFirstNameStarts
        '
        Me.chkFirstNameStarts.AutoSize = True
        Me.chkFirstNameStarts.Location = New System.Drawing.Point(656, 58)
        Me.chkFirstNameStarts.Name = "chkFirstNameStarts"
        Me.chkFirstNameStarts.Size = New System.Drawing.Size(53, 17)
        Me.chkFirstNameStarts.TabIndex = 9
        Me.chkFirstNameStarts.Text = "Starts"
        Me.chkFirstNameStarts.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(375, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 382
        Me.Label5.Text = "Filter By First Name"
        '
        'tbFilterLastName
        '
        Me.tbFilterLastName.Location = New System.Drawing.Point(491, 31)
        Me.tbFilterLastName.MaxLength = 100
        Me.tbFilterLastName.Name = "tbFilterLastName"
        Me.tbFilterLastName.Size = New System.Drawing.Size(159, 20)
        Me.tbFilterLastName.TabIndex = 6
        '
        'chkLastNameStarts
        '
        Me.chkLastNameStarts.AutoSize = True
        Me.chkLastNameStarts.Location = New System.Drawing.Point(656, 33)
        Me.chkLastNameStarts.Name = "chkLastNameStarts"
        Me.chkLastNameStarts.Size = New System.Drawing.Size(53, 17)
        Me.chkLastNameStarts.TabIndex = 7
        Me.chkLastNameStarts.Text = "Starts"
        Me.chkLastNameStarts.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(375, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 385
        Me.Label6.Text = "Filter By Last Name"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(829, 12)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 56)
        Me.btnClear.TabIndex = 12
        Me.btnClear.Text = "Clear Filters"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'pbHelp15
        '
        Me.pbHelp15.Image = My.Resources.Resources.help_16x16
        Me.pbHelp15.Location = New System.Drawing.Point(1, 3)
        Me.pbHelp15.Name = "pbHelp15"
        Me.pbHelp15.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp15.TabIndex = 386
        Me.pbHelp15.TabStop = False
        '
        'frmCompanyHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 674)
        Me.Controls.Add(Me.pbHelp15)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.tbFilterLastName)
        Me.Controls.Add(Me.chkLastNameStarts)
        Me.Controls.Add(Me.tbFilterFirstName)
        Me.Controls.Add(Me.chkFirstNameStarts)
        Me.Controls.Add(Me.tbFilterCompany)
        Me.Controls.Add(Me.chkCompanyStarts)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbFilterTXType)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.tbTXDateTo)
        Me.Controls.Add(Me.tbTXDateFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbFilterUser)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lvCompanyHistory)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompanyHistory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PelvoTix: Transaction History"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.pbHelp15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lvCompanyHistory As System.Windows.Forms.ListView
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbFilterUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbTXDateTo As System.Windows.Forms.TextBox
    Friend WithEvents tbTXDateFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbFilterTXType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbFilterCompany As System.Windows.Forms.TextBox
    Friend WithEvents chkCompanyStarts As System.Windows.Forms.CheckBox
    Friend WithEvents tbFilterFirstName As System.Windows.Forms.TextBox
    Friend WithEvents chkFirstNameStarts As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbFilterLastName As System.Windows.Forms.TextBox
    Friend WithEvents chkLastNameStarts As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents pbHelp15 As System.Windows.Forms.PictureBox
End Class
