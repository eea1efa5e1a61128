<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShapeL
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.txtDatf0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatf1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDatf2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDatf3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDatf4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatf5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDatf6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDatf7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDatf8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDatf9 = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label0.AutoSize = True
        Me.Label0.Location = New System.Drawing.Point(12, 12)
        Me.Label0.Name = "Label0"
        Me.Label0.TabIndex = 0
        Me.Label0.Text = "A (mm)"
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(88, 8)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf0.TabIndex = 1
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "B (mm)"
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(88, 36)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.ReadOnly = True
        Me.txtDatf1.TabStop = False
        Me.txtDatf1.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf1.TabIndex = 3
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "t (mm)"
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(88, 64)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf2.TabIndex = 5
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "r (mm)"
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(88, 92)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf3.TabIndex = 7
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "A (cm2)"
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(88, 120)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf4.TabIndex = 9
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Ix (cm4)"
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(88, 148)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf5.TabIndex = 11
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Iu (cm4)"
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(88, 176)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf6.TabIndex = 13
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Iv (cm4)"
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(88, 204)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf7.TabIndex = 15
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 236)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Zx (cm3)"
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(88, 232)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf8.TabIndex = 17
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Cx (cm)"
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(88, 260)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(72, 22)
        Me.txtDatf9.TabIndex = 19
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(16, 292)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 24)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "完了"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(96, 292)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "中止"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 326)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.txtDatf0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDatf1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDatf2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDatf3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDatf4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDatf5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtDatf6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDatf7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtDatf8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtDatf9)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShapeL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "山形鋼の登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
