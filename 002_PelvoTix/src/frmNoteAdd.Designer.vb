<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoteAdd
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
        Me.rbRed = New System.Windows.Forms.RadioButton
        Me.rbBlack = New System.Windows.Forms.RadioButton
        Me.rbGreen = New System.Windows.Forms.RadioButton
        Me.btnNote = New System.Windows.Forms.Button
        Me.tbNewNote = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbNoteType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnNewNoteType = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.pbHelp17 = New System.Windows.Forms.PictureBox
        CType(Me.pbHelp17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbRed
        '
        Me.rbRed.AutoSize = True
        Me.rbRed.BackColor = System.Drawing.Color.White
        Me.rbRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRed.ForeColor = System.Drawing.Color.Red
        Me.rbRed.Location = New System.Drawing.Point(563, 22)
        Me.rbRed.Name = "rbRed"
        Me.rbRed.Size = New System.Drawing.Size(47, 17)
        Me.rbRed.TabIndex = 4
        Me.rbRed.TabStop = True
        Me.rbRed.Text = "Bad"
        Me.rbRed.UseVisualStyleBackColor = False
        '
        'rbBlack
        '
        Me.rbBlack.AutoSize = True
        Me.rbBlack.BackColor = System.Drawing.Color.White
        Me.rbBlack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBlack.ForeColor = System.Drawing.Color.Black
        Me.rbBlack.Location = New System.Drawing.Point(483, 22)
        Me.rbBlack.Name = "rbBlack"
        Me.rbBlack.Size = New System.Drawing.Size(66, 17)
        Me.rbBlack.TabIndex = 3
        Me.rbBlack.TabStop = True
        Me.rbBlack.Text = "Neutral"
        Me.rbBlack.UseVisualStyleBackColor = False
        '
        'rbGreen
        '
        Me.rbGreen.AutoSize = True
        Me.rbGreen.BackColor = System.Drawing.Color.White
        Me.rbGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGreen.ForeColor = System.Drawing.Color.Green
        Me.rbGreen.Location = New System.Drawing.Point(413, 22)
        Me.rbGreen.Name = "rbGreen"
        Me.rbGreen.Size = New System.Drawing.Size(55, 17)
        Me.rbGreen.TabIndex = 2
        Me.rbGreen.TabStop = True
        Me.rbGreen.Text = "Good"
        Me.rbGreen.UseVisualStyleBackColor = False
        '
        'btnNote
        '
        Me.btnNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNote.ForeColor = System.Drawing.Color.Black
        Me.btnNote.Location = New System.Drawing.Point(707, 18)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(75, 23)
        Me.btnNote.TabIndex = 5
        Me.btnNote.Text = "Add Note"
        Me.btnNote.UseVisualStyleBackColor = True
        '
        'tbNewNote
        '
        Me.tbNewNote.AcceptsReturn = True
        Me.tbNewNote.Location = New System.Drawing.Point(12, 53)
        Me.tbNewNote.MaxLength = 32000
        Me.tbNewNote.Multiline = True
        Me.tbNewNote.Name = "tbNewNote"
        Me.tbNewNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbNewNote.Size = New System.Drawing.Size(770, 348)
        Me.tbNewNote.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Enter Details"
        '
        'cbNoteType
        '
        Me.cbNoteType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNoteType.FormattingEnabled = True
        Me.cbNoteType.Location = New System.Drawing.Point(197, 20)
        Me.cbNoteType.Name = "cbNoteType"
        Me.cbNoteType.Size = New System.Drawing.Size(121, 21)
        Me.cbNoteType.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(125, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Note Type"
        '
        'btnNewNoteType
        '
        Me.btnNewNoteType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewNoteType.ForeColor = System.Drawing.Color.Black
        Me.btnNewNoteType.Location = New System.Drawing.Point(324, 19)
        Me.btnNewNoteType.Name = "btnNewNoteType"
        Me.btnNewNoteType.Size = New System.Drawing.Size(40, 23)
        Me.btnNewNoteType.TabIndex = 310
        Me.btnNewNoteType.TabStop = False
        Me.btnNewNoteType.Text = "New"
        Me.btnNewNoteType.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(794, 414)
        Me.ShapeContainer1.TabIndex = 311
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.CornerRadius = 7
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(406, 18)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(209, 25)
        '
        'pbHelp17
        '
        Me.pbHelp17.Image = My.Resources.Resources.help_16x16
        Me.pbHelp17.Location = New System.Drawing.Point(2, 3)
        Me.pbHelp17.Name = "pbHelp17"
        Me.pbHelp17.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp17.TabIndex = 335
        Me.pbHelp17.TabStop = False
        '
        'frmNoteAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 414)
        Me.Controls.Add(Me.pbHelp17)
        Me.Controls.Add(Me.btnNewNoteType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbNoteType)
        Me.Controls.Add(Me.btnNote)
        Me.Controls.Add(Me.tbNewNote)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbBlack)
        Me.Controls.Add(Me.rbGreen)
        Me.Controls.Add(Me.rbRed)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNoteAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmNoteAdd"
        CType(Me.pbHelp17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbRed As System.Windows.Forms.RadioButton
    Friend WithEvents rbBlack As System.Windows.Forms.RadioButton
    Friend WithEvents rbGreen As System.Windows.Forms.RadioButton
    Friend WithEvents btnNote As System.Windows.Forms.Button
    Friend WithEvents tbNewNote As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbNoteType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnNewNoteType As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents pbHelp17 As System.Windows.Forms.PictureBox
End Class
