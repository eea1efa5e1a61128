<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefaultBar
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboBarKei3 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch1 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboBarKei2 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cboBarPitch2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cboBarKei1 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch3 = New System.Windows.Forms.ComboBox
        Me.cboBarKei0 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch0 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(216, 172)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(136, 172)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(68, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "完了"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "プログラム起動時とデータの確定後に表示される初期配筋"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "短辺端部"
        '
        'cboBarKei3
        '
        Me.cboBarKei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei3.Location = New System.Drawing.Point(72, 136)
        Me.cboBarKei3.Name = "cboBarKei3"
        Me.cboBarKei3.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei3.TabIndex = 14
        '
        'cboBarPitch1
        '
        Me.cboBarPitch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch1.Location = New System.Drawing.Point(180, 80)
        Me.cboBarPitch1.Name = "cboBarPitch1"
        Me.cboBarPitch1.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch1.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "長辺中央"
        '
        'cboBarKei2
        '
        Me.cboBarKei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei2.Location = New System.Drawing.Point(72, 108)
        Me.cboBarKei2.Name = "cboBarKei2"
        Me.cboBarKei2.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei2.TabIndex = 11
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "長辺端部"
        '
        'cboBarPitch2
        '
        Me.cboBarPitch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch2.Location = New System.Drawing.Point(180, 108)
        Me.cboBarPitch2.Name = "cboBarPitch2"
        Me.cboBarPitch2.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch2.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 84)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "短辺中央"
        '
        'cboBarKei1
        '
        Me.cboBarKei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei1.Location = New System.Drawing.Point(72, 80)
        Me.cboBarKei1.Name = "cboBarKei1"
        Me.cboBarKei1.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei1.TabIndex = 8
        '
        'cboBarPitch3
        '
        Me.cboBarPitch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch3.Location = New System.Drawing.Point(180, 136)
        Me.cboBarPitch3.Name = "cboBarPitch3"
        Me.cboBarPitch3.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch3.TabIndex = 15
        '
        'cboBarKei0
        '
        Me.cboBarKei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei0.Location = New System.Drawing.Point(72, 52)
        Me.cboBarKei0.Name = "cboBarKei0"
        Me.cboBarKei0.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei0.TabIndex = 5
        '
        'cboBarPitch0
        '
        Me.cboBarPitch0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch0.Location = New System.Drawing.Point(180, 52)
        Me.cboBarPitch0.Name = "cboBarPitch0"
        Me.cboBarPitch0.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch0.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "を設定します"
        '
        'frmDefaultBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 207)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cboBarKei3)
        Me.Controls.Add(Me.cboBarPitch1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cboBarKei2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cboBarPitch2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cboBarKei1)
        Me.Controls.Add(Me.cboBarPitch3)
        Me.Controls.Add(Me.cboBarKei0)
        Me.Controls.Add(Me.cboBarPitch0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDefaultBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "初期配筋の設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboBarKei3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboBarKei2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboBarPitch2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboBarKei1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
