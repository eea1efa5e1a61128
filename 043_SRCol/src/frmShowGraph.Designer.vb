<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowGraph
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowGraph))
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.LinkDraw = New System.Windows.Forms.LinkLabel
        Me.radDir1 = New System.Windows.Forms.RadioButton
        Me.radDir0 = New System.Windows.Forms.RadioButton
        Me.picGraph = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkCopy
        '
        Me.LinkCopy.Image = CType(resources.GetObject("LinkCopy.Image"), System.Drawing.Image)
        Me.LinkCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkCopy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCopy.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCopy.Location = New System.Drawing.Point(12, 292)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Size = New System.Drawing.Size(60, 24)
        Me.LinkCopy.TabIndex = 2
        Me.LinkCopy.TabStop = True
        Me.LinkCopy.Text = "コピー"
        Me.LinkCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(188, 296)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "閉じる"
        '
        'LinkDraw
        '
        Me.LinkDraw.AutoSize = True
        Me.LinkDraw.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDraw.Location = New System.Drawing.Point(208, 16)
        Me.LinkDraw.Name = "LinkDraw"
        Me.LinkDraw.Size = New System.Drawing.Size(41, 12)
        Me.LinkDraw.TabIndex = 1
        Me.LinkDraw.TabStop = True
        Me.LinkDraw.Text = "再表示"
        '
        'radDir1
        '
        Me.radDir1.AutoSize = True
        Me.radDir1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDir1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDir1.Location = New System.Drawing.Point(124, 8)
        Me.radDir1.Name = "radDir1"
        Me.radDir1.Size = New System.Drawing.Size(61, 18)
        Me.radDir1.TabIndex = 2
        Me.radDir1.Text = "Y方向"
        '
        'radDir0
        '
        Me.radDir0.AutoSize = True
        Me.radDir0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDir0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDir0.Location = New System.Drawing.Point(64, 8)
        Me.radDir0.Name = "radDir0"
        Me.radDir0.Size = New System.Drawing.Size(61, 18)
        Me.radDir0.TabIndex = 1
        Me.radDir0.Text = "X方向"
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.White
        Me.picGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph.Location = New System.Drawing.Point(12, 36)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(252, 252)
        Me.picGraph.TabIndex = 6
        Me.picGraph.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "表示方向"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.radDir1)
        Me.Panel1.Controls.Add(Me.radDir0)
        Me.Panel1.Location = New System.Drawing.Point(12, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 32)
        Me.Panel1.TabIndex = 0
        '
        'frmShowGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 328)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LinkCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.LinkDraw)
        Me.Controls.Add(Me.picGraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowGraph"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "耐力線の表示"
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents LinkDraw As System.Windows.Forms.LinkLabel
    Friend WithEvents radDir1 As System.Windows.Forms.RadioButton
    Friend WithEvents radDir0 As System.Windows.Forms.RadioButton
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region 
End Class
