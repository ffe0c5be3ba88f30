<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAccessMaint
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkAdminUser = New System.Windows.Forms.CheckBox()
        Me.tbUsername = New System.Windows.Forms.TextBox()
        Me.tbFirstName = New System.Windows.Forms.TextBox()
        Me.tbLastName = New System.Windows.Forms.TextBox()
        Me.tbPassword1 = New System.Windows.Forms.MaskedTextBox()
        Me.tbPassword2 = New System.Windows.Forms.MaskedTextBox()
        Me.btnAddUpdate = New System.Windows.Forms.Button()
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbErrUsername = New System.Windows.Forms.Label()
        Me.lbErrFirstName = New System.Windows.Forms.Label()
        Me.lbErrLastName = New System.Windows.Forms.Label()
        Me.lbErrPassword1 = New System.Windows.Forms.Label()
        Me.lbErrPassword2 = New System.Windows.Forms.Label()
        Me.chkDeleteUser = New System.Windows.Forms.CheckBox()
        Me.pbHelp24 = New System.Windows.Forms.PictureBox()
        Me.ssStatusStrip.SuspendLayout()
        CType(Me.pbHelp24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(49, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(53, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(47, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Last Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(47, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "First Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Confirm Password"
        '
        'chkAdminUser
        '
        Me.chkAdminUser.AutoSize = True
        Me.chkAdminUser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAdminUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminUser.Location = New System.Drawing.Point(86, 162)
        Me.chkAdminUser.Name = "chkAdminUser"
        Me.chkAdminUser.Size = New System.Drawing.Size(90, 19)
        Me.chkAdminUser.TabIndex = 5
        Me.chkAdminUser.Text = "Admin User"
        Me.chkAdminUser.UseVisualStyleBackColor = True
        '
        'tbUsername
        '
        Me.tbUsername.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUsername.Location = New System.Drawing.Point(114, 17)
        Me.tbUsername.MaxLength = 20
        Me.tbUsername.Name = "tbUsername"
        Me.tbUsername.Size = New System.Drawing.Size(167, 21)
        Me.tbUsername.TabIndex = 0
        '
        'tbFirstName
        '
        Me.tbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFirstName.Location = New System.Drawing.Point(114, 43)
        Me.tbFirstName.MaxLength = 100
        Me.tbFirstName.Name = "tbFirstName"
        Me.tbFirstName.Size = New System.Drawing.Size(167, 21)
        Me.tbFirstName.TabIndex = 1
        '
        'tbLastName
        '
        Me.tbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLastName.Location = New System.Drawing.Point(114, 69)
        Me.tbLastName.MaxLength = 100
        Me.tbLastName.Name = "tbLastName"
        Me.tbLastName.Size = New System.Drawing.Size(167, 21)
        Me.tbLastName.TabIndex = 2
        '
        'tbPassword1
        '
        Me.tbPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPassword1.Location = New System.Drawing.Point(114, 95)
        Me.tbPassword1.Name = "tbPassword1"
        Me.tbPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword1.Size = New System.Drawing.Size(167, 21)
        Me.tbPassword1.TabIndex = 3
        Me.tbPassword1.UseSystemPasswordChar = True
        '
        'tbPassword2
        '
        Me.tbPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPassword2.Location = New System.Drawing.Point(114, 121)
        Me.tbPassword2.Name = "tbPassword2"
        Me.tbPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword2.Size = New System.Drawing.Size(167, 21)
        Me.tbPassword2.TabIndex = 4
        Me.tbPassword2.UseSystemPasswordChar = True
        '
        'btnAddUpdate
        '
        Me.btnAddUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnAddUpdate.Location = New System.Drawing.Point(186, 160)
        Me.btnAddUpdate.Name = "btnAddUpdate"
        Me.btnAddUpdate.Size = New System.Drawing.Size(75, 39)
        Me.btnAddUpdate.TabIndex = 7
        Me.btnAddUpdate.Text = "Button1"
        Me.btnAddUpdate.UseVisualStyleBackColor = True
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 213)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(305, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 13
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'lbErrUsername
        '
        Me.lbErrUsername.AutoSize = True
        Me.lbErrUsername.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrUsername.ForeColor = System.Drawing.Color.Red
        Me.lbErrUsername.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrUsername.Location = New System.Drawing.Point(277, 20)
        Me.lbErrUsername.Name = "lbErrUsername"
        Me.lbErrUsername.Size = New System.Drawing.Size(20, 20)
        Me.lbErrUsername.TabIndex = 322
        Me.lbErrUsername.Text = "*"
        '
        'lbErrFirstName
        '
        Me.lbErrFirstName.AutoSize = True
        Me.lbErrFirstName.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrFirstName.ForeColor = System.Drawing.Color.Red
        Me.lbErrFirstName.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrFirstName.Location = New System.Drawing.Point(277, 46)
        Me.lbErrFirstName.Name = "lbErrFirstName"
        Me.lbErrFirstName.Size = New System.Drawing.Size(20, 20)
        Me.lbErrFirstName.TabIndex = 323
        Me.lbErrFirstName.Text = "*"
        '
        'lbErrLastName
        '
        Me.lbErrLastName.AutoSize = True
        Me.lbErrLastName.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrLastName.ForeColor = System.Drawing.Color.Red
        Me.lbErrLastName.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrLastName.Location = New System.Drawing.Point(277, 72)
        Me.lbErrLastName.Name = "lbErrLastName"
        Me.lbErrLastName.Size = New System.Drawing.Size(20, 20)
        Me.lbErrLastName.TabIndex = 324
        Me.lbErrLastName.Text = "*"
        '
        'lbErrPassword1
        '
        Me.lbErrPassword1.AutoSize = True
        Me.lbErrPassword1.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrPassword1.ForeColor = System.Drawing.Color.Red
        Me.lbErrPassword1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrPassword1.Location = New System.Drawing.Point(277, 96)
        Me.lbErrPassword1.Name = "lbErrPassword1"
        Me.lbErrPassword1.Size = New System.Drawing.Size(20, 20)
        Me.lbErrPassword1.TabIndex = 325
        Me.lbErrPassword1.Text = "*"
        '
        'lbErrPassword2
        '
        Me.lbErrPassword2.AutoSize = True
        Me.lbErrPassword2.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrPassword2.ForeColor = System.Drawing.Color.Red
        Me.lbErrPassword2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrPassword2.Location = New System.Drawing.Point(277, 124)
        Me.lbErrPassword2.Name = "lbErrPassword2"
        Me.lbErrPassword2.Size = New System.Drawing.Size(20, 20)
        Me.lbErrPassword2.TabIndex = 326
        Me.lbErrPassword2.Text = "*"
        '
        'chkDeleteUser
        '
        Me.chkDeleteUser.AutoSize = True
        Me.chkDeleteUser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDeleteUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeleteUser.Location = New System.Drawing.Point(85, 180)
        Me.chkDeleteUser.Name = "chkDeleteUser"
        Me.chkDeleteUser.Size = New System.Drawing.Size(91, 19)
        Me.chkDeleteUser.TabIndex = 6
        Me.chkDeleteUser.Text = "Delete User"
        Me.chkDeleteUser.UseVisualStyleBackColor = True
        '
        'pbHelp24
        '
        Me.pbHelp24.Image = My.Resources.Resources.help_16x16
        Me.pbHelp24.Location = New System.Drawing.Point(2, 2)
        Me.pbHelp24.Name = "pbHelp24"
        Me.pbHelp24.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp24.TabIndex = 336
        Me.pbHelp24.TabStop = False
        '
        'frmUserAccessMaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 235)
        Me.Controls.Add(Me.pbHelp24)
        Me.Controls.Add(Me.chkDeleteUser)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.btnAddUpdate)
        Me.Controls.Add(Me.tbPassword2)
        Me.Controls.Add(Me.tbPassword1)
        Me.Controls.Add(Me.tbLastName)
        Me.Controls.Add(Me.tbFirstName)
        Me.Controls.Add(Me.tbUsername)
        Me.Controls.Add(Me.chkAdminUser)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbErrPassword2)
        Me.Controls.Add(Me.lbErrPassword1)
        Me.Controls.Add(Me.lbErrLastName)
        Me.Controls.Add(Me.lbErrFirstName)
        Me.Controls.Add(Me.lbErrUsername)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAccessMaint"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmUserAccessMaint"
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        CType(Me.pbHelp24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkAdminUser As System.Windows.Forms.CheckBox
    Friend WithEvents tbUsername As System.Windows.Forms.TextBox
    Friend WithEvents tbFirstName As System.Windows.Forms.TextBox
    Friend WithEvents tbLastName As System.Windows.Forms.TextBox
    Friend WithEvents tbPassword1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbPassword2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnAddUpdate As System.Windows.Forms.Button
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbErrUsername As System.Windows.Forms.Label
    Friend WithEvents lbErrFirstName As System.Windows.Forms.Label
    Friend WithEvents lbErrLastName As System.Windows.Forms.Label
    Friend WithEvents lbErrPassword1 As System.Windows.Forms.Label
    Friend WithEvents lbErrPassword2 As System.Windows.Forms.Label
    Friend WithEvents chkDeleteUser As System.Windows.Forms.CheckBox
    Friend WithEvents pbHelp24 As System.Windows.Forms.PictureBox
End Class
