<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowGraph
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

    ' メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowGraph))
        Me.btnClose = New System.Windows.Forms.Button
        Me.picGraph = New System.Windows.Forms.PictureBox
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(192, 276)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 24)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "閉じる"
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.White
        Me.picGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraph.Location = New System.Drawing.Point(12, 12)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(252, 252)
        Me.picGraph.TabIndex = 9
        Me.picGraph.TabStop = False
        '
        'LinkCopy
        '
        Me.LinkCopy.Image = CType(resources.GetObject("LinkCopy.Image"), System.Drawing.Image)
        Me.LinkCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkCopy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCopy.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCopy.Location = New System.Drawing.Point(16, 276)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Size = New System.Drawing.Size(60, 24)
        Me.LinkCopy.TabIndex = 11
        Me.LinkCopy.TabStop = True
        Me.LinkCopy.Text = "コピー"
        Me.LinkCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmShowGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 313)
        Me.Controls.Add(Me.LinkCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picGraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowGraph"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "耐力線の表示"
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
End Class
