<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefaultE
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
        Me.txtDatq0 = New System.Windows.Forms.TextBox
        Me.txtDatq1 = New System.Windows.Forms.TextBox
        Me.txtDatq2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtDatq0
        '
        Me.txtDatq0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq0.Location = New System.Drawing.Point(180, 8)
        Me.txtDatq0.Name = "txtDatq0"
        Me.txtDatq0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq0.TabIndex = 3
        Me.txtDatq0.Text = "Datq0"
        Me.txtDatq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq1
        '
        Me.txtDatq1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq1.Location = New System.Drawing.Point(180, 36)
        Me.txtDatq1.Name = "txtDatq1"
        Me.txtDatq1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq1.TabIndex = 6
        Me.txtDatq1.Text = "Datq1"
        Me.txtDatq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq2
        '
        Me.txtDatq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq2.Location = New System.Drawing.Point(180, 64)
        Me.txtDatq2.Name = "txtDatq2"
        Me.txtDatq2.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq2.TabIndex = 8
        Me.txtDatq2.Text = "Datq2"
        Me.txtDatq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "鋼管杭のヤング係数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(240, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "x 10000 N/mm2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "既製コンクリート杭のヤング係数"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(256, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(180, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "完了"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "場所打ち杭のヤング係数"
        '
        'frmDefaultE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 130)
        Me.Controls.Add(Me.txtDatq0)
        Me.Controls.Add(Me.txtDatq1)
        Me.Controls.Add(Me.txtDatq2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDefaultE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ヤング係数の既定値の設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDatq0 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
