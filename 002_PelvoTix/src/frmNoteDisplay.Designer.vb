<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoteDisplay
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
        Me.btnEmailNote = New System.Windows.Forms.Button
        Me.lbNoteInfo = New System.Windows.Forms.Label
        Me.tbNoteDetail = New System.Windows.Forms.TextBox
        Me.pbHelp20 = New System.Windows.Forms.PictureBox
        CType(Me.pbHelp20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEmailNote
        '
        Me.btnEmailNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailNote.ForeColor = System.Drawing.Color.Black
        Me.btnEmailNote.Location = New System.Drawing.Point(707, 385)
        Me.btnEmailNote.Name = "btnEmailNote"
        Me.btnEmailNote.Size = New System.Drawing.Size(75, 23)
        Me.btnEmailNote.TabIndex = 2
        Me.btnEmailNote.Text = "Email Note"
        Me.btnEmailNote.UseVisualStyleBackColor = True
        '
        'lbNoteInfo
        '
        Me.lbNoteInfo.AutoSize = True
        Me.lbNoteInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNoteInfo.Location = New System.Drawing.Point(9, 21)
        Me.lbNoteInfo.Name = "lbNoteInfo"
        Me.lbNoteInfo.Size = New System.Drawing.Size(45, 13)
        Me.lbNoteInfo.TabIndex = 205
        Me.lbNoteInfo.Text = "Label1"
        '
        'tbNoteDetail
        '
        Me.tbNoteDetail.AcceptsReturn = True
        Me.tbNoteDetail.AcceptsTab = True
        Me.tbNoteDetail.BackColor = System.Drawing.Color.White
        Me.tbNoteDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNoteDetail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbNoteDetail.Location = New System.Drawing.Point(11, 37)
        Me.tbNoteDetail.MaxLength = 32000
        Me.tbNoteDetail.Multiline = True
        Me.tbNoteDetail.Name = "tbNoteDetail"
        Me.tbNoteDetail.ReadOnly = True
        Me.tbNoteDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbNoteDetail.Size = New System.Drawing.Size(771, 342)
        Me.tbNoteDetail.TabIndex = 1
        '
        'pbHelp20
        '
        Me.pbHelp20.Image = My.Resources.Resources.help_16x16
        Me.pbHelp20.Location = New System.Drawing.Point(1, 2)
        Me.pbHelp20.Name = "pbHelp20"
        Me.pbHelp20.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp20.TabIndex = 335
        Me.pbHelp20.TabStop = False
        '
        'frmNoteDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 414)
        Me.Controls.Add(Me.pbHelp20)
        Me.Controls.Add(Me.btnEmailNote)
        Me.Controls.Add(Me.lbNoteInfo)
        Me.Controls.Add(Me.tbNoteDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNoteDisplay"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmNoteDisplay"
        CType(Me.pbHelp20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEmailNote As System.Windows.Forms.Button
    Friend WithEvents lbNoteInfo As System.Windows.Forms.Label
    Friend WithEvents tbNoteDetail As System.Windows.Forms.TextBox
    Friend WithEvents pbHelp20 As System.Windows.Forms.PictureBox
End Class
