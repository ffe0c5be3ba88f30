<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAccess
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
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvUsers = New System.Windows.Forms.ListView()
        Me.btnUpdateUser = New System.Windows.Forms.Button()
        Me.btnDelUser = New System.Windows.Forms.Button()
        Me.btnNewUser = New System.Windows.Forms.Button()
        Me.pbHelp23 = New System.Windows.Forms.PictureBox()
        Me.ssStatusStrip.SuspendLayout()
        CType(Me.pbHelp23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 260)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(649, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 12
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(231, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Users"
        '
        'lvUsers
        '
        Me.lvUsers.FullRowSelect = True
        Me.lvUsers.GridLines = True
        Me.lvUsers.HideSelection = False
        Me.lvUsers.Location = New System.Drawing.Point(15, 28)
        Me.lvUsers.MultiSelect = False
        Me.lvUsers.Name = "lvUsers"
        Me.lvUsers.Size = New System.Drawing.Size(504, 218)
        Me.lvUsers.TabIndex = 0
        Me.lvUsers.UseCompatibleStateImageBehavior = False
        Me.lvUsers.View = System.Windows.Forms.View.Details
        '
        'btnUpdateUser
        '
        Me.btnUpdateUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateUser.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateUser.Image = My.Resources.Resources.user2_edit_16x16
        Me.btnUpdateUser.Location = New System.Drawing.Point(525, 114)
        Me.btnUpdateUser.Name = "btnUpdateUser"
        Me.btnUpdateUser.Size = New System.Drawing.Size(109, 50)
        Me.btnUpdateUser.TabIndex = 2
        Me.btnUpdateUser.Text = "Update User"
        Me.btnUpdateUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdateUser.UseVisualStyleBackColor = True
        '
        'btnDelUser
        '
        Me.btnDelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelUser.ForeColor = System.Drawing.Color.Black
        Me.btnDelUser.Image = My.Resources.Resources.user2_delete_16x16
        Me.btnDelUser.Location = New System.Drawing.Point(525, 196)
        Me.btnDelUser.Name = "btnDelUser"
        Me.btnDelUser.Size = New System.Drawing.Size(109, 50)
        Me.btnDelUser.TabIndex = 3
        Me.btnDelUser.Text = "Delete User"
        Me.btnDelUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDelUser.UseVisualStyleBackColor = True
        '
        'btnNewUser
        '
        Me.btnNewUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewUser.ForeColor = System.Drawing.Color.Black
        Me.btnNewUser.Image = My.Resources.Resources.user2_add_16x16
        Me.btnNewUser.Location = New System.Drawing.Point(525, 28)
        Me.btnNewUser.Name = "btnNewUser"
        Me.btnNewUser.Size = New System.Drawing.Size(109, 50)
        Me.btnNewUser.TabIndex = 1
        Me.btnNewUser.Text = "New User"
        Me.btnNewUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNewUser.UseVisualStyleBackColor = True
        '
        'pbHelp23
        '
        Me.pbHelp23.Image = My.Resources.Resources.help_16x16
        Me.pbHelp23.Location = New System.Drawing.Point(1, 2)
        Me.pbHelp23.Name = "pbHelp23"
        Me.pbHelp23.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp23.TabIndex = 336
        Me.pbHelp23.TabStop = False
        '
        'frmUserAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 282)
        Me.Controls.Add(Me.pbHelp23)
        Me.Controls.Add(Me.lvUsers)
        Me.Controls.Add(Me.btnUpdateUser)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.btnDelUser)
        Me.Controls.Add(Me.btnNewUser)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAccess"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PelvoTix: User Access"
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        CType(Me.pbHelp23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdateUser As System.Windows.Forms.Button
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnDelUser As System.Windows.Forms.Button
    Friend WithEvents btnNewUser As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvUsers As System.Windows.Forms.ListView
    Friend WithEvents pbHelp23 As System.Windows.Forms.PictureBox
End Class
