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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboBarKei3 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch1 = New System.Windows.Forms.ComboBox
        Me.cboBarKei2 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch2 = New System.Windows.Forms.ComboBox
        Me.cboBarKei1 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch3 = New System.Windows.Forms.ComboBox
        Me.cboBarKei0 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch0 = New System.Windows.Forms.ComboBox
        Me.cboBarKei4 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch4 = New System.Windows.Forms.ComboBox
        Me.cboBarKei7 = New System.Windows.Forms.ComboBox
        Me.cboBarKei6 = New System.Windows.Forms.ComboBox
        Me.cboBarKei5 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch7 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch6 = New System.Windows.Forms.ComboBox
        Me.cboBarPitch5 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(264, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(184, 284)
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
        Me.Label1.Size = New System.Drawing.Size(310, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "プログラム起動時とデータの確定後に表示される初期配筋を設定"
        '
        'cboBarKei3
        '
        Me.cboBarKei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei3.Location = New System.Drawing.Point(120, 136)
        Me.cboBarKei3.Name = "cboBarKei3"
        Me.cboBarKei3.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei3.TabIndex = 13
        '
        'cboBarPitch1
        '
        Me.cboBarPitch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch1.Location = New System.Drawing.Point(228, 80)
        Me.cboBarPitch1.Name = "cboBarPitch1"
        Me.cboBarPitch1.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch1.TabIndex = 8
        '
        'cboBarKei2
        '
        Me.cboBarKei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei2.Location = New System.Drawing.Point(120, 108)
        Me.cboBarKei2.Name = "cboBarKei2"
        Me.cboBarKei2.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei2.TabIndex = 10
        '
        'cboBarPitch2
        '
        Me.cboBarPitch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch2.Location = New System.Drawing.Point(228, 108)
        Me.cboBarPitch2.Name = "cboBarPitch2"
        Me.cboBarPitch2.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch2.TabIndex = 11
        '
        'cboBarKei1
        '
        Me.cboBarKei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei1.Location = New System.Drawing.Point(120, 80)
        Me.cboBarKei1.Name = "cboBarKei1"
        Me.cboBarKei1.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei1.TabIndex = 7
        '
        'cboBarPitch3
        '
        Me.cboBarPitch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch3.Location = New System.Drawing.Point(228, 136)
        Me.cboBarPitch3.Name = "cboBarPitch3"
        Me.cboBarPitch3.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch3.TabIndex = 14
        '
        'cboBarKei0
        '
        Me.cboBarKei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei0.Location = New System.Drawing.Point(120, 52)
        Me.cboBarKei0.Name = "cboBarKei0"
        Me.cboBarKei0.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei0.TabIndex = 4
        '
        'cboBarPitch0
        '
        Me.cboBarPitch0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch0.Location = New System.Drawing.Point(228, 52)
        Me.cboBarPitch0.Name = "cboBarPitch0"
        Me.cboBarPitch0.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch0.TabIndex = 5
        '
        'cboBarKei4
        '
        Me.cboBarKei4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei4.Location = New System.Drawing.Point(120, 164)
        Me.cboBarKei4.Name = "cboBarKei4"
        Me.cboBarKei4.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei4.TabIndex = 16
        '
        'cboBarPitch4
        '
        Me.cboBarPitch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch4.Location = New System.Drawing.Point(228, 164)
        Me.cboBarPitch4.Name = "cboBarPitch4"
        Me.cboBarPitch4.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch4.TabIndex = 17
        '
        'cboBarKei7
        '
        Me.cboBarKei7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei7.Location = New System.Drawing.Point(120, 248)
        Me.cboBarKei7.Name = "cboBarKei7"
        Me.cboBarKei7.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei7.TabIndex = 25
        '
        'cboBarKei6
        '
        Me.cboBarKei6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei6.Location = New System.Drawing.Point(120, 220)
        Me.cboBarKei6.Name = "cboBarKei6"
        Me.cboBarKei6.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei6.TabIndex = 22
        '
        'cboBarKei5
        '
        Me.cboBarKei5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei5.Location = New System.Drawing.Point(120, 192)
        Me.cboBarKei5.Name = "cboBarKei5"
        Me.cboBarKei5.Size = New System.Drawing.Size(96, 22)
        Me.cboBarKei5.TabIndex = 19
        '
        'cboBarPitch7
        '
        Me.cboBarPitch7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch7.Location = New System.Drawing.Point(228, 248)
        Me.cboBarPitch7.Name = "cboBarPitch7"
        Me.cboBarPitch7.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch7.TabIndex = 26
        '
        'cboBarPitch6
        '
        Me.cboBarPitch6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch6.Location = New System.Drawing.Point(228, 220)
        Me.cboBarPitch6.Name = "cboBarPitch6"
        Me.cboBarPitch6.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch6.TabIndex = 23
        '
        'cboBarPitch5
        '
        Me.cboBarPitch5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch5.Location = New System.Drawing.Point(228, 192)
        Me.cboBarPitch5.Name = "cboBarPitch5"
        Me.cboBarPitch5.Size = New System.Drawing.Size(104, 22)
        Me.cboBarPitch5.TabIndex = 20
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 252)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(99, 14)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "踊場Y方向下端筋"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(12, 224)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 14)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "踊場Y方向上端筋"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(12, 196)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(98, 14)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "踊場X方向下端筋"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 168)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(98, 14)
        Me.Label40.TabIndex = 15
        Me.Label40.Text = "踊場X方向上端筋"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(12, 140)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(99, 14)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "段床Y方向下端筋"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(12, 112)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(99, 14)
        Me.Label52.TabIndex = 9
        Me.Label52.Text = "段床Y方向上端筋"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 84)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(98, 14)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "段床X方向下端筋"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(12, 56)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(98, 14)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "段床X方向上端筋"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "します"
        '
        'frmDefaultBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 317)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.cboBarKei7)
        Me.Controls.Add(Me.cboBarKei6)
        Me.Controls.Add(Me.cboBarKei5)
        Me.Controls.Add(Me.cboBarPitch7)
        Me.Controls.Add(Me.cboBarPitch6)
        Me.Controls.Add(Me.cboBarPitch5)
        Me.Controls.Add(Me.cboBarKei4)
        Me.Controls.Add(Me.cboBarPitch4)
        Me.Controls.Add(Me.cboBarKei3)
        Me.Controls.Add(Me.cboBarPitch1)
        Me.Controls.Add(Me.cboBarKei2)
        Me.Controls.Add(Me.cboBarPitch2)
        Me.Controls.Add(Me.cboBarKei1)
        Me.Controls.Add(Me.cboBarPitch3)
        Me.Controls.Add(Me.cboBarKei0)
        Me.Controls.Add(Me.cboBarPitch0)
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
    Friend WithEvents cboBarKei3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
