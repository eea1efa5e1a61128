<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPileData1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.txtData0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtData2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtData3 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label0.AutoSize = True
        Me.Label0.Location = New System.Drawing.Point(12, 12)
        Me.Label0.Name = "Label0"
        Me.Label0.Text = "杭径 d (mm)"
        Me.txtData0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtData0.Location = New System.Drawing.Point(100, 8)
        Me.txtData0.Name = "txtData0"
        Me.txtData0.Size = New System.Drawing.Size(72, 22)
        Me.txtData0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "拡底径 D (mm)"
        Me.txtData1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtData1.Location = New System.Drawing.Point(100, 36)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(72, 22)
        Me.txtData1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "隣地低減"
        Me.txtData2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtData2.Location = New System.Drawing.Point(100, 64)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(72, 22)
        Me.txtData2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "設計 (kN)"
        Me.txtData3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtData3.Location = New System.Drawing.Point(100, 92)
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Size = New System.Drawing.Size(72, 22)
        Me.txtData3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnOK.Location = New System.Drawing.Point(12, 124)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 24)
        Me.btnOK.Text = "完了"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(100, 124)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.Text = "中止"
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(184, 160)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.txtData0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtData1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtData2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtData3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPileData1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "場所打ち杭"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtData0 As System.Windows.Forms.TextBox
    Friend WithEvents txtData1 As System.Windows.Forms.TextBox
    Friend WithEvents txtData2 As System.Windows.Forms.TextBox
    Friend WithEvents txtData3 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
