<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchaseMaint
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
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnAddUpdate = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbDate = New System.Windows.Forms.TextBox
        Me.tbCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbDesc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbCost = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbQty = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbTotal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbErrQty = New System.Windows.Forms.Label
        Me.lbErrCost = New System.Windows.Forms.Label
        Me.lbErrDesc = New System.Windows.Forms.Label
        Me.lbErrCode = New System.Windows.Forms.Label
        Me.lbErrDate = New System.Windows.Forms.Label
        Me.lbErrTotal = New System.Windows.Forms.Label
        Me.pbHelp30 = New System.Windows.Forms.PictureBox
        Me.ssStatusStrip.SuspendLayout()
        CType(Me.pbHelp30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 268)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(435, 22)
        Me.ssStatusStrip.SizingGrip = False
        Me.ssStatusStrip.TabIndex = 14
        Me.ssStatusStrip.Text = "StatusStrip1"
        '
        'ssStatus
        '
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(52, 17)
        Me.ssStatus.Text = "ssStatus"
        '
        'btnAddUpdate
        '
        Me.btnAddUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnAddUpdate.Location = New System.Drawing.Point(323, 214)
        Me.btnAddUpdate.Name = "btnAddUpdate"
        Me.btnAddUpdate.Size = New System.Drawing.Size(75, 46)
        Me.btnAddUpdate.TabIndex = 6
        Me.btnAddUpdate.Text = "Button1"
        Me.btnAddUpdate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(77, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Purchase Date"
        '
        'tbDate
        '
        Me.tbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDate.Location = New System.Drawing.Point(163, 23)
        Me.tbDate.MaxLength = 10
        Me.tbDate.Name = "tbDate"
        Me.tbDate.Size = New System.Drawing.Size(103, 21)
        Me.tbDate.TabIndex = 0
        '
        'tbCode
        '
        Me.tbCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCode.Location = New System.Drawing.Point(163, 51)
        Me.tbCode.MaxLength = 100
        Me.tbCode.Name = "tbCode"
        Me.tbCode.Size = New System.Drawing.Size(235, 21)
        Me.tbCode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(84, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Product Code"
        '
        'tbDesc
        '
        Me.tbDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDesc.Location = New System.Drawing.Point(163, 79)
        Me.tbDesc.MaxLength = 255
        Me.tbDesc.Multiline = True
        Me.tbDesc.Name = "tbDesc"
        Me.tbDesc.Size = New System.Drawing.Size(235, 100)
        Me.tbDesc.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(51, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 15)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Product Description"
        '
        'tbCost
        '
        Me.tbCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCost.Location = New System.Drawing.Point(163, 186)
        Me.tbCost.Name = "tbCost"
        Me.tbCost.Size = New System.Drawing.Size(103, 21)
        Me.tbCost.TabIndex = 3
        Me.tbCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(109, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Unit Cost"
        '
        'tbQty
        '
        Me.tbQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQty.Location = New System.Drawing.Point(163, 214)
        Me.tbQty.Name = "tbQty"
        Me.tbQty.Size = New System.Drawing.Size(103, 21)
        Me.tbQty.TabIndex = 4
        Me.tbQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(114, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Quantity"
        '
        'tbTotal
        '
        Me.tbTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotal.Location = New System.Drawing.Point(163, 242)
        Me.tbTotal.Name = "tbTotal"
        Me.tbTotal.Size = New System.Drawing.Size(103, 21)
        Me.tbTotal.TabIndex = 5
        Me.tbTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(131, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Total"
        '
        'lbErrQty
        '
        Me.lbErrQty.AutoSize = True
        Me.lbErrQty.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrQty.ForeColor = System.Drawing.Color.Red
        Me.lbErrQty.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrQty.Location = New System.Drawing.Point(261, 214)
        Me.lbErrQty.Name = "lbErrQty"
        Me.lbErrQty.Size = New System.Drawing.Size(20, 20)
        Me.lbErrQty.TabIndex = 331
        Me.lbErrQty.Text = "*"
        '
        'lbErrCost
        '
        Me.lbErrCost.AutoSize = True
        Me.lbErrCost.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCost.ForeColor = System.Drawing.Color.Red
        Me.lbErrCost.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCost.Location = New System.Drawing.Point(261, 189)
        Me.lbErrCost.Name = "lbErrCost"
        Me.lbErrCost.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCost.TabIndex = 330
        Me.lbErrCost.Text = "*"
        '
        'lbErrDesc
        '
        Me.lbErrDesc.AutoSize = True
        Me.lbErrDesc.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrDesc.ForeColor = System.Drawing.Color.Red
        Me.lbErrDesc.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrDesc.Location = New System.Drawing.Point(396, 81)
        Me.lbErrDesc.Name = "lbErrDesc"
        Me.lbErrDesc.Size = New System.Drawing.Size(20, 20)
        Me.lbErrDesc.TabIndex = 329
        Me.lbErrDesc.Text = "*"
        '
        'lbErrCode
        '
        Me.lbErrCode.AutoSize = True
        Me.lbErrCode.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCode.ForeColor = System.Drawing.Color.Red
        Me.lbErrCode.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCode.Location = New System.Drawing.Point(396, 52)
        Me.lbErrCode.Name = "lbErrCode"
        Me.lbErrCode.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCode.TabIndex = 328
        Me.lbErrCode.Text = "*"
        '
        'lbErrDate
        '
        Me.lbErrDate.AutoSize = True
        Me.lbErrDate.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrDate.ForeColor = System.Drawing.Color.Red
        Me.lbErrDate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrDate.Location = New System.Drawing.Point(261, 26)
        Me.lbErrDate.Name = "lbErrDate"
        Me.lbErrDate.Size = New System.Drawing.Size(20, 20)
        Me.lbErrDate.TabIndex = 327
        Me.lbErrDate.Text = "*"
        '
        'lbErrTotal
        '
        Me.lbErrTotal.AutoSize = True
        Me.lbErrTotal.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrTotal.ForeColor = System.Drawing.Color.Red
        Me.lbErrTotal.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrTotal.Location = New System.Drawing.Point(261, 245)
        Me.lbErrTotal.Name = "lbErrTotal"
        Me.lbErrTotal.Size = New System.Drawing.Size(20, 20)
        Me.lbErrTotal.TabIndex = 332
        Me.lbErrTotal.Text = "*"
        '
        'pbHelp30
        '
        Me.pbHelp30.Image = My.Resources.Resources.help_16x16
        Me.pbHelp30.Location = New System.Drawing.Point(1, 2)
        Me.pbHelp30.Name = "pbHelp30"
        Me.pbHelp30.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp30.TabIndex = 336
        Me.pbHelp30.TabStop = False
        '
        'frmPurchaseMaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 290)
        Me.Controls.Add(Me.pbHelp30)
        Me.Controls.Add(Me.tbTotal)
        Me.Controls.Add(Me.tbQty)
        Me.Controls.Add(Me.tbCost)
        Me.Controls.Add(Me.tbDesc)
        Me.Controls.Add(Me.tbCode)
        Me.Controls.Add(Me.tbDate)
        Me.Controls.Add(Me.btnAddUpdate)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbErrQty)
        Me.Controls.Add(Me.lbErrCost)
        Me.Controls.Add(Me.lbErrDesc)
        Me.Controls.Add(Me.lbErrCode)
        Me.Controls.Add(Me.lbErrDate)
        Me.Controls.Add(Me.lbErrTotal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPurchaseMaint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPurchaseMaint"
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        CType(Me.pbHelp30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnAddUpdate As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbDate As System.Windows.Forms.TextBox
    Friend WithEvents tbCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCost As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbQty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbErrQty As System.Windows.Forms.Label
    Friend WithEvents lbErrCost As System.Windows.Forms.Label
    Friend WithEvents lbErrDesc As System.Windows.Forms.Label
    Friend WithEvents lbErrCode As System.Windows.Forms.Label
    Friend WithEvents lbErrDate As System.Windows.Forms.Label
    Friend WithEvents lbErrTotal As System.Windows.Forms.Label
    Friend WithEvents pbHelp30 As System.Windows.Forms.PictureBox
End Class
