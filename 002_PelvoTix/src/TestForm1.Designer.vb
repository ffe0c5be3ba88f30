<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestForm1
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.chkAllEventsActive = New System.Windows.Forms.CheckBox
        Me.chkAllEventsCompleted = New System.Windows.Forms.CheckBox
        Me.chkAllEventsCancelled = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.tbContact2JobTitle = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.tbContact2Notes = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.tbContact2Manager = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.tbContact2Spouse = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.tbContact2Dept = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.tbContact2Birthday = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(58, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(349, 122)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadioButton6.Location = New System.Drawing.Point(256, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 103)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(104, 73)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 77)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(104, 50)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(8, 55)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'chkAllEventsActive
        '
        Me.chkAllEventsActive.AutoSize = True
        Me.chkAllEventsActive.Location = New System.Drawing.Point(162, 292)
        Me.chkAllEventsActive.Name = "chkAllEventsActive"
        Me.chkAllEventsActive.Size = New System.Drawing.Size(56, 17)
        Me.chkAllEventsActive.TabIndex = 296
        Me.chkAllEventsActive.Text = "Active"
        Me.chkAllEventsActive.UseVisualStyleBackColor = True
        '
        'chkAllEventsCompleted
        '
        Me.chkAllEventsCompleted.AutoSize = True
        Me.chkAllEventsCompleted.Location = New System.Drawing.Point(162, 269)
        Me.chkAllEventsCompleted.Name = "chkAllEventsCompleted"
        Me.chkAllEventsCompleted.Size = New System.Drawing.Size(76, 17)
        Me.chkAllEventsCompleted.TabIndex = 295
        Me.chkAllEventsCompleted.Text = "Completed"
        Me.chkAllEventsCompleted.UseVisualStyleBackColor = True
        '
        'chkAllEventsCancelled
        '
        Me.chkAllEventsCancelled.AutoSize = True
        Me.chkAllEventsCancelled.Location = New System.Drawing.Point(162, 246)
        Me.chkAllEventsCancelled.Name = "chkAllEventsCancelled"
        Me.chkAllEventsCancelled.Size = New System.Drawing.Size(76, 17)
        Me.chkAllEventsCancelled.TabIndex = 294
        Me.chkAllEventsCancelled.Text = " Cancelled"
        Me.chkAllEventsCancelled.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(540, 166)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 332
        Me.Label42.Text = "Job Title"
        '
        'tbContact2JobTitle
        '
        Me.tbContact2JobTitle.Location = New System.Drawing.Point(587, 163)
        Me.tbContact2JobTitle.MaxLength = 50
        Me.tbContact2JobTitle.Name = "tbContact2JobTitle"
        Me.tbContact2JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2JobTitle.TabIndex = 331
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(552, 241)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 13)
        Me.Label41.TabIndex = 330
        Me.Label41.Text = "Notes"
        '
        'tbContact2Notes
        '
        Me.tbContact2Notes.Location = New System.Drawing.Point(587, 238)
        Me.tbContact2Notes.MaxLength = 255
        Me.tbContact2Notes.Multiline = True
        Me.tbContact2Notes.Name = "tbContact2Notes"
        Me.tbContact2Notes.Size = New System.Drawing.Size(204, 97)
        Me.tbContact2Notes.TabIndex = 329
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(538, 206)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 13)
        Me.Label40.TabIndex = 328
        Me.Label40.Text = "Manager"
        '
        'tbContact2Manager
        '
        Me.tbContact2Manager.Location = New System.Drawing.Point(587, 203)
        Me.tbContact2Manager.MaxLength = 50
        Me.tbContact2Manager.Name = "tbContact2Manager"
        Me.tbContact2Manager.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Manager.TabIndex = 327
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(544, 131)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 13)
        Me.Label39.TabIndex = 326
        Me.Label39.Text = "Spouse"
        '
        'tbContact2Spouse
        '
        Me.tbContact2Spouse.Location = New System.Drawing.Point(587, 128)
        Me.tbContact2Spouse.MaxLength = 50
        Me.tbContact2Spouse.Name = "tbContact2Spouse"
        Me.tbContact2Spouse.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Spouse.TabIndex = 325
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(557, 186)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 13)
        Me.Label38.TabIndex = 324
        Me.Label38.Text = "Dept"
        '
        'tbContact2Dept
        '
        Me.tbContact2Dept.Location = New System.Drawing.Point(587, 183)
        Me.tbContact2Dept.MaxLength = 50
        Me.tbContact2Dept.Name = "tbContact2Dept"
        Me.tbContact2Dept.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Dept.TabIndex = 323
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(542, 111)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 322
        Me.Label37.Text = "Birthday"
        '
        'tbContact2Birthday
        '
        Me.tbContact2Birthday.Location = New System.Drawing.Point(587, 108)
        Me.tbContact2Birthday.MaxLength = 50
        Me.tbContact2Birthday.Name = "tbContact2Birthday"
        Me.tbContact2Birthday.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Birthday.TabIndex = 321
        '
        'TestForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 456)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.tbContact2JobTitle)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.tbContact2Notes)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.tbContact2Manager)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.tbContact2Spouse)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.tbContact2Dept)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.tbContact2Birthday)
        Me.Controls.Add(Me.chkAllEventsActive)
        Me.Controls.Add(Me.chkAllEventsCompleted)
        Me.Controls.Add(Me.chkAllEventsCancelled)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "TestForm1"
        Me.Text = "TestForm1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkAllEventsActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllEventsCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllEventsCancelled As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents tbContact2JobTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents tbContact2Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tbContact2Manager As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tbContact2Spouse As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tbContact2Dept As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbContact2Birthday As System.Windows.Forms.TextBox
End Class
