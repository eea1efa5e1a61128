<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHiBar
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBar5 = New System.Windows.Forms.TextBox
        Me.txtBar4 = New System.Windows.Forms.TextBox
        Me.txtBar3 = New System.Windows.Forms.TextBox
        Me.txtBar2 = New System.Windows.Forms.TextBox
        Me.txtBar1 = New System.Windows.Forms.TextBox
        Me.txtBar0 = New System.Windows.Forms.TextBox
        Me.txtBarName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkUse = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(12, 256)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(168, 88)
        Me.ListBox1.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 12)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "これまで使用した高強度筋の名称"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(272, 356)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "中止"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(192, 356)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(72, 24)
        Me.btnOk.TabIndex = 24
        Me.btnOk.Text = "完了"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(320, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 12)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(228, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 12)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "N/mm2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(228, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "N/mm2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(228, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 12)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "cm2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(228, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "mm"
        '
        'txtBar5
        '
        Me.txtBar5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar5.Location = New System.Drawing.Point(256, 204)
        Me.txtBar5.Name = "txtBar5"
        Me.txtBar5.Size = New System.Drawing.Size(60, 22)
        Me.txtBar5.TabIndex = 19
        Me.txtBar5.Text = "5"
        Me.txtBar5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBar4
        '
        Me.txtBar4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar4.Location = New System.Drawing.Point(256, 176)
        Me.txtBar4.Name = "txtBar4"
        Me.txtBar4.Size = New System.Drawing.Size(60, 22)
        Me.txtBar4.TabIndex = 16
        Me.txtBar4.Text = "4"
        Me.txtBar4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBar3
        '
        Me.txtBar3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar3.Location = New System.Drawing.Point(164, 124)
        Me.txtBar3.Name = "txtBar3"
        Me.txtBar3.Size = New System.Drawing.Size(60, 22)
        Me.txtBar3.TabIndex = 12
        Me.txtBar3.Text = "3"
        Me.txtBar3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBar2
        '
        Me.txtBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar2.Location = New System.Drawing.Point(164, 96)
        Me.txtBar2.Name = "txtBar2"
        Me.txtBar2.Size = New System.Drawing.Size(60, 22)
        Me.txtBar2.TabIndex = 9
        Me.txtBar2.Text = "2"
        Me.txtBar2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBar1
        '
        Me.txtBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar1.Location = New System.Drawing.Point(164, 68)
        Me.txtBar1.Name = "txtBar1"
        Me.txtBar1.Size = New System.Drawing.Size(60, 22)
        Me.txtBar1.TabIndex = 6
        Me.txtBar1.Text = "1"
        Me.txtBar1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBar0
        '
        Me.txtBar0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBar0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBar0.Location = New System.Drawing.Point(164, 40)
        Me.txtBar0.Name = "txtBar0"
        Me.txtBar0.Size = New System.Drawing.Size(60, 22)
        Me.txtBar0.TabIndex = 3
        Me.txtBar0.Text = "0"
        Me.txtBar0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBarName
        '
        Me.txtBarName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarName.Location = New System.Drawing.Point(164, 12)
        Me.txtBarName.MaxLength = 50
        Me.txtBarName.Name = "txtBarName"
        Me.txtBarName.Size = New System.Drawing.Size(156, 22)
        Me.txtBarName.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(180, 208)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 14)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "ただし pw <"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(320, 180)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 14)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = ") }"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 14)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "QA = b・j・｛ α・ｆs + 0.5・ｆt ・( pw - "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "短期許容せん断力の計算式"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(44, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "短期許容引張応力度"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(44, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "長期許容引張応力度"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(92, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "公称断面積"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(104, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "公称直径"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "高強度せん断補強筋の名称"
        '
        'LinkUse
        '
        Me.LinkUse.AutoSize = True
        Me.LinkUse.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUse.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUse.Location = New System.Drawing.Point(12, 352)
        Me.LinkUse.Name = "LinkUse"
        Me.LinkUse.Size = New System.Drawing.Size(123, 12)
        Me.LinkUse.TabIndex = 23
        Me.LinkUse.TabStop = True
        Me.LinkUse.Text = "選択した項目を使用する"
        '
        'frmHiBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 391)
        Me.Controls.Add(Me.LinkUse)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtBar5)
        Me.Controls.Add(Me.txtBar4)
        Me.Controls.Add(Me.txtBar3)
        Me.Controls.Add(Me.txtBar2)
        Me.Controls.Add(Me.txtBar1)
        Me.Controls.Add(Me.txtBar0)
        Me.Controls.Add(Me.txtBarName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHiBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "高強度せん断補強筋の詳細"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBar5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBar4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBar3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBar2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBar1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBar0 As System.Windows.Forms.TextBox
    Friend WithEvents txtBarName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkUse As System.Windows.Forms.LinkLabel
End Class
