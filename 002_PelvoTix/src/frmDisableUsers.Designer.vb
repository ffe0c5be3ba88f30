<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisableUsers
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
        Me.flpUsers = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.pbHelp32 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.pbHelp32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 508)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(366, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 305
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(129, 17)
        Me.ssStatus.Text = "ToolStripStatusLabel1"
        Me.ssStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flpUsers
        '
        Me.flpUsers.AutoScroll = True
        Me.flpUsers.BackColor = System.Drawing.Color.White
        Me.flpUsers.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpUsers.ForeColor = System.Drawing.Color.Black
        Me.flpUsers.Location = New System.Drawing.Point(65, 136)
        Me.flpUsers.Name = "flpUsers"
        Me.flpUsers.Size = New System.Drawing.Size(263, 228)
        Me.flpUsers.TabIndex = 306
        Me.flpUsers.WrapContents = False
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Location = New System.Drawing.Point(106, 460)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(160, 45)
        Me.btnOK.TabIndex = 307
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.White
        Me.lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.Black
        Me.lb1.Location = New System.Drawing.Point(35, 14)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(293, 45)
        Me.lb1.TabIndex = 308
        Me.lb1.Text = "lb1"
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.White
        Me.lb2.ForeColor = System.Drawing.Color.Black
        Me.lb2.Location = New System.Drawing.Point(62, 81)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(233, 15)
        Me.lb2.TabIndex = 309
        Me.lb2.Text = "lb2"
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.White
        Me.lb3.ForeColor = System.Drawing.Color.Black
        Me.lb3.Location = New System.Drawing.Point(62, 99)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(233, 15)
        Me.lb3.TabIndex = 310
        Me.lb3.Text = "lb3"
        Me.lb3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.Color.White
        Me.lb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.ForeColor = System.Drawing.Color.Black
        Me.lb4.Location = New System.Drawing.Point(30, 385)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(308, 57)
        Me.lb4.TabIndex = 311
        Me.lb4.Text = "lb4"
        Me.lb4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(366, 530)
        Me.ShapeContainer1.TabIndex = 312
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BorderWidth = 2
        Me.RectangleShape4.CornerRadius = 10
        Me.RectangleShape4.FillColor = System.Drawing.Color.White
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape4.Location = New System.Drawing.Point(21, 75)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(325, 45)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BorderWidth = 2
        Me.RectangleShape3.CornerRadius = 10
        Me.RectangleShape3.FillColor = System.Drawing.Color.White
        Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape3.Location = New System.Drawing.Point(22, 127)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(325, 247)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderWidth = 2
        Me.RectangleShape2.CornerRadius = 10
        Me.RectangleShape2.FillColor = System.Drawing.Color.White
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(22, 381)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(325, 66)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.FillColor = System.Drawing.Color.White
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(22, 8)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(325, 60)
        '
        'pbHelp32
        '
        Me.pbHelp32.Image = My.Resources.Resources.help_16x16
        Me.pbHelp32.Location = New System.Drawing.Point(12, 472)
        Me.pbHelp32.Name = "pbHelp32"
        Me.pbHelp32.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp32.TabIndex = 385
        Me.pbHelp32.TabStop = False
        '
        'frmDisableUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbHelp32)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.flpUsers)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "frmDisableUsers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelvoTix - Disable Users"
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.pbHelp32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents flpUsers As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents pbHelp32 As System.Windows.Forms.PictureBox
End Class
