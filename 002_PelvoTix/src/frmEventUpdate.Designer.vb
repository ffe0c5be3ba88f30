<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEventUpdate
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
        Me.lbWeekend = New System.Windows.Forms.Label()
        Me.tbEventDetail = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbEventAllocatedTo = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbEventContactMethod = New System.Windows.Forms.ComboBox()
        Me.dtpEventDate = New System.Windows.Forms.DateTimePicker()
        Me.cbEventTime = New System.Windows.Forms.ComboBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbStatus = New System.Windows.Forms.ComboBox()
        Me.tbNote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbHelp18 = New System.Windows.Forms.PictureBox()
        Me.ssStatusStrip.SuspendLayout()
        CType(Me.pbHelp18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbWeekend
        '
        Me.lbWeekend.BackColor = System.Drawing.Color.Red
        Me.lbWeekend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbWeekend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWeekend.ForeColor = System.Drawing.Color.White
        Me.lbWeekend.Location = New System.Drawing.Point(209, 76)
        Me.lbWeekend.Name = "lbWeekend"
        Me.lbWeekend.Size = New System.Drawing.Size(80, 20)
        Me.lbWeekend.TabIndex = 328
        Me.lbWeekend.Text = "lbWeekend"
        Me.lbWeekend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbEventDetail
        '
        Me.tbEventDetail.Location = New System.Drawing.Point(12, 178)
        Me.tbEventDetail.MaxLength = 255
        Me.tbEventDetail.Multiline = True
        Me.tbEventDetail.Name = "tbEventDetail"
        Me.tbEventDetail.Size = New System.Drawing.Size(321, 121)
        Me.tbEventDetail.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(79, 13)
        Me.Label26.TabIndex = 326
        Me.Label26.Text = "Allocated To"
        '
        'cbEventAllocatedTo
        '
        Me.cbEventAllocatedTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEventAllocatedTo.FormattingEnabled = True
        Me.cbEventAllocatedTo.Location = New System.Drawing.Point(94, 28)
        Me.cbEventAllocatedTo.Name = "cbEventAllocatedTo"
        Me.cbEventAllocatedTo.Size = New System.Drawing.Size(121, 21)
        Me.cbEventAllocatedTo.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(144, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 13)
        Me.Label20.TabIndex = 318
        Me.Label20.Text = "Contact Method"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 13)
        Me.Label22.TabIndex = 319
        Me.Label22.Text = "Date"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 163)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 13)
        Me.Label24.TabIndex = 320
        Me.Label24.Text = "Detail"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 111)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 13)
        Me.Label25.TabIndex = 321
        Me.Label25.Text = "Time"
        '
        'cbEventContactMethod
        '
        Me.cbEventContactMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbEventContactMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbEventContactMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEventContactMethod.FormattingEnabled = True
        Me.cbEventContactMethod.Items.AddRange(New Object() {"Phone", "Visit", "Email", "Post", "SMS", "Other"})
        Me.cbEventContactMethod.Location = New System.Drawing.Point(147, 128)
        Me.cbEventContactMethod.Name = "cbEventContactMethod"
        Me.cbEventContactMethod.Size = New System.Drawing.Size(94, 21)
        Me.cbEventContactMethod.TabIndex = 2
        '
        'dtpEventDate
        '
        Me.dtpEventDate.CustomFormat = "dddd dd MMMM yyyy"
        Me.dtpEventDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEventDate.Location = New System.Drawing.Point(12, 76)
        Me.dtpEventDate.Name = "dtpEventDate"
        Me.dtpEventDate.Size = New System.Drawing.Size(191, 20)
        Me.dtpEventDate.TabIndex = 0
        '
        'cbEventTime
        '
        Me.cbEventTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEventTime.FormattingEnabled = True
        Me.cbEventTime.Items.AddRange(New Object() {"00:00", "00:15", "00:30", "00:45", "01:00", "01:15", "01:30", "01:45", "02:00", "02:15", "02:30", "02:45", "03:00", "03:15", "03:30", "03:45", "04:00", "04:15", "04:30", "04:45", "05:00", "05:15", "05:30", "05:45", "06:00", "06:15", "06:30", "06:45", "07:00", "07:15", "07:30", "07:45", "08:00", "08:15", "08:30", "08:45", "09:00", "09:15", "09:30", "09:45", "10:00", "10:15", "10:30", "10:45", "11:00", "11:15", "11:30", "11:45", "12:00", "12:15", "12:30", "12:45", "13:00", "13:15", "13:30", "13:45", "14:00", "14:15", "14:30", "14:45", "15:00", "15:15", "15:30", "15:45", "16:00", "16:15", "16:30", "16:45", "17:00", "17:15", "17:30", "17:45", "18:00", "18:15", "18:30", "18:45", "19:00", "19:15", "19:30", "19:45", "20:00", "20:15", "20:30", "20:45", "21:00", "21:15", "21:30", "21:45", "22:00", "22:15", "22:30", "22:45", "23:00", "23:15", "23:30", "23:45"})
        Me.cbEventTime.Location = New System.Drawing.Point(12, 127)
        Me.cbEventTime.Name = "cbEventTime"
        Me.cbEventTime.Size = New System.Drawing.Size(65, 21)
        Me.cbEventTime.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(258, 420)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 306)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 330
        Me.Label1.Text = "Status"
        '
        'cbStatus
        '
        Me.cbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatus.FormattingEnabled = True
        Me.cbStatus.Items.AddRange(New Object() {"ACTIVE", "COMPLETED", "CANCELLED"})
        Me.cbStatus.Location = New System.Drawing.Point(15, 322)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Size = New System.Drawing.Size(121, 21)
        Me.cbStatus.TabIndex = 4
        '
        'tbNote
        '
        Me.tbNote.Location = New System.Drawing.Point(15, 369)
        Me.tbNote.MaxLength = 255
        Me.tbNote.Multiline = True
        Me.tbNote.Name = "tbNote"
        Me.tbNote.Size = New System.Drawing.Size(317, 45)
        Me.tbNote.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 353)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 332
        Me.Label2.Text = "Note"
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 446)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(345, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 334
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(59, 17)
        Me.ssStatus.Text = "ssStatus1"
        '
        'pbHelp18
        '
        Me.pbHelp18.Image = My.Resources.Resources.help_16x16
        Me.pbHelp18.Location = New System.Drawing.Point(1, 3)
        Me.pbHelp18.Name = "pbHelp18"
        Me.pbHelp18.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp18.TabIndex = 335
        Me.pbHelp18.TabStop = False
        '
        'frmEventUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 468)
        Me.Controls.Add(Me.pbHelp18)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.tbNote)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.lbWeekend)
        Me.Controls.Add(Me.tbEventDetail)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cbEventAllocatedTo)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cbEventContactMethod)
        Me.Controls.Add(Me.dtpEventDate)
        Me.Controls.Add(Me.cbEventTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEventUpdate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmEventUpdate"
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        CType(Me.pbHelp18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbWeekend As System.Windows.Forms.Label
    Friend WithEvents tbEventDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbEventAllocatedTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbEventContactMethod As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEventDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbEventTime As System.Windows.Forms.ComboBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbHelp18 As System.Windows.Forms.PictureBox
End Class
