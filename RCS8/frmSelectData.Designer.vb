<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectData
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.lstTitle = New System.Windows.Forms.CheckedListBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.LinkAllOn = New System.Windows.Forms.LinkLabel
        Me.LinkAllOff = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lstTitle
        '
        Me.lstTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTitle.FormattingEnabled = True
        Me.lstTitle.Location = New System.Drawing.Point(12, 32)
        Me.lstTitle.Name = "lstTitle"
        Me.lstTitle.Size = New System.Drawing.Size(260, 200)
        Me.lstTitle.TabIndex = 3
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(16, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(160, 12)
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "削除するデータを選択してください"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(152, 292)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(72, 292)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(68, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "完了"
        '
        'LinkAllOn
        '
        Me.LinkAllOn.AutoSize = True
        Me.LinkAllOn.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAllOn.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAllOn.Location = New System.Drawing.Point(20, 244)
        Me.LinkAllOn.Name = "LinkAllOn"
        Me.LinkAllOn.Size = New System.Drawing.Size(120, 12)
        Me.LinkAllOn.TabIndex = 4
        Me.LinkAllOn.TabStop = True
        Me.LinkAllOn.Text = "すべての項目を選択する"
        '
        'LinkAllOff
        '
        Me.LinkAllOff.AutoSize = True
        Me.LinkAllOff.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAllOff.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAllOff.Location = New System.Drawing.Point(20, 264)
        Me.LinkAllOff.Name = "LinkAllOff"
        Me.LinkAllOff.Size = New System.Drawing.Size(154, 12)
        Me.LinkAllOff.TabIndex = 5
        Me.LinkAllOff.TabStop = True
        Me.LinkAllOff.Text = "すべての項目の選択を解除する"
        '
        'frmSelectData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(285, 327)
        Me.Controls.Add(Me.LinkAllOff)
        Me.Controls.Add(Me.LinkAllOn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lstTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "表題の一覧"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstTitle As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents LinkAllOn As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkAllOff As System.Windows.Forms.LinkLabel
End Class
