<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputLoad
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 0)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 3)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 4)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 5)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 6)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 7)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 8)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 9)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 10)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 11)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 12)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 13)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 14)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 15)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputLoad))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lstLoad = New System.Windows.Forms.ListView()
        Me.picParam = New System.Windows.Forms.PictureBox()
        Me.lblParam0 = New System.Windows.Forms.Label()
        Me.lblParam1 = New System.Windows.Forms.Label()
        Me.lblParam2 = New System.Windows.Forms.Label()
        Me.lblParam3 = New System.Windows.Forms.Label()
        Me.lblParam4 = New System.Windows.Forms.Label()
        Me.txtParam0 = New System.Windows.Forms.TextBox()
        Me.txtParam1 = New System.Windows.Forms.TextBox()
        Me.txtParam2 = New System.Windows.Forms.TextBox()
        Me.txtParam3 = New System.Windows.Forms.TextBox()
        Me.txtParam4 = New System.Windows.Forms.TextBox()
        Me.lblUnit0 = New System.Windows.Forms.Label()
        Me.lblUnit1 = New System.Windows.Forms.Label()
        Me.lblUnit2 = New System.Windows.Forms.Label()
        Me.lblUnit3 = New System.Windows.Forms.Label()
        Me.lblUnit4 = New System.Windows.Forms.Label()
        Me.chkBoth = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.picShape = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkDraw = New System.Windows.Forms.LinkLabel()
        Me.LinkEdit = New System.Windows.Forms.LinkLabel()
        Me.chkShowAll = New System.Windows.Forms.CheckBox()
        CType(Me.picParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Cybebex11T_S.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Cybebex12T_S.bmp")
        Me.ImageList1.Images.SetKeyName(2, "Cybebex13T_S.bmp")
        Me.ImageList1.Images.SetKeyName(3, "Cybebex14T_S.bmp")
        Me.ImageList1.Images.SetKeyName(4, "Cybebex21T_S.bmp")
        Me.ImageList1.Images.SetKeyName(5, "Cybebex22T_S.bmp")
        Me.ImageList1.Images.SetKeyName(6, "Cybebex23T_S.bmp")
        Me.ImageList1.Images.SetKeyName(7, "Cybebex24T_S.bmp")
        Me.ImageList1.Images.SetKeyName(8, "Cybebex31T_S.bmp")
        Me.ImageList1.Images.SetKeyName(9, "Cybebex32T_S.bmp")
        Me.ImageList1.Images.SetKeyName(10, "Cybebex33T_S.bmp")
        Me.ImageList1.Images.SetKeyName(11, "Cybebex34T_S.bmp")
        Me.ImageList1.Images.SetKeyName(12, "Cybebex41T_S.bmp")
        Me.ImageList1.Images.SetKeyName(13, "Cybebex42T_S.bmp")
        Me.ImageList1.Images.SetKeyName(14, "Cybebex43T_S.bmp")
        Me.ImageList1.Images.SetKeyName(15, "Cybebex44T_S.bmp")
        '
        'lstLoad
        '
        Me.lstLoad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ListViewItem1.UseItemStyleForSubItems = False
        ListViewItem8.UseItemStyleForSubItems = False
        ListViewItem9.UseItemStyleForSubItems = False
        Me.lstLoad.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem16})
        Me.lstLoad.LargeImageList = Me.ImageList1
        Me.lstLoad.Location = New System.Drawing.Point(16, 192)
        Me.lstLoad.MultiSelect = False
        Me.lstLoad.Name = "lstLoad"
        Me.lstLoad.Size = New System.Drawing.Size(536, 216)
        Me.lstLoad.TabIndex = 2
        Me.lstLoad.UseCompatibleStateImageBehavior = False
        '
        'picParam
        '
        Me.picParam.BackColor = System.Drawing.Color.White
        Me.picParam.Location = New System.Drawing.Point(16, 28)
        Me.picParam.Name = "picParam"
        Me.picParam.Size = New System.Drawing.Size(100, 100)
        Me.picParam.TabIndex = 1
        Me.picParam.TabStop = False
        '
        'lblParam0
        '
        Me.lblParam0.AutoSize = True
        Me.lblParam0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam0.Location = New System.Drawing.Point(128, 20)
        Me.lblParam0.Name = "lblParam0"
        Me.lblParam0.Size = New System.Drawing.Size(23, 14)
        Me.lblParam0.TabIndex = 7
        Me.lblParam0.Text = "10"
        '
        'lblParam1
        '
        Me.lblParam1.AutoSize = True
        Me.lblParam1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam1.Location = New System.Drawing.Point(128, 48)
        Me.lblParam1.Name = "lblParam1"
        Me.lblParam1.Size = New System.Drawing.Size(23, 14)
        Me.lblParam1.TabIndex = 10
        Me.lblParam1.Text = "11"
        '
        'lblParam2
        '
        Me.lblParam2.AutoSize = True
        Me.lblParam2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam2.Location = New System.Drawing.Point(128, 76)
        Me.lblParam2.Name = "lblParam2"
        Me.lblParam2.Size = New System.Drawing.Size(23, 14)
        Me.lblParam2.TabIndex = 13
        Me.lblParam2.Text = "12"
        '
        'lblParam3
        '
        Me.lblParam3.AutoSize = True
        Me.lblParam3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam3.Location = New System.Drawing.Point(128, 104)
        Me.lblParam3.Name = "lblParam3"
        Me.lblParam3.Size = New System.Drawing.Size(23, 14)
        Me.lblParam3.TabIndex = 16
        Me.lblParam3.Text = "13"
        '
        'lblParam4
        '
        Me.lblParam4.AutoSize = True
        Me.lblParam4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParam4.Location = New System.Drawing.Point(128, 132)
        Me.lblParam4.Name = "lblParam4"
        Me.lblParam4.Size = New System.Drawing.Size(23, 14)
        Me.lblParam4.TabIndex = 19
        Me.lblParam4.Text = "14"
        '
        'txtParam0
        '
        Me.txtParam0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtParam0.Location = New System.Drawing.Point(160, 16)
        Me.txtParam0.Name = "txtParam0"
        Me.txtParam0.Size = New System.Drawing.Size(56, 22)
        Me.txtParam0.TabIndex = 8
        Me.txtParam0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtParam1
        '
        Me.txtParam1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtParam1.Location = New System.Drawing.Point(160, 44)
        Me.txtParam1.Name = "txtParam1"
        Me.txtParam1.Size = New System.Drawing.Size(56, 22)
        Me.txtParam1.TabIndex = 11
        Me.txtParam1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtParam2
        '
        Me.txtParam2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtParam2.Location = New System.Drawing.Point(160, 72)
        Me.txtParam2.Name = "txtParam2"
        Me.txtParam2.Size = New System.Drawing.Size(56, 22)
        Me.txtParam2.TabIndex = 14
        Me.txtParam2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtParam3
        '
        Me.txtParam3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtParam3.Location = New System.Drawing.Point(160, 100)
        Me.txtParam3.Name = "txtParam3"
        Me.txtParam3.Size = New System.Drawing.Size(56, 22)
        Me.txtParam3.TabIndex = 17
        Me.txtParam3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtParam4
        '
        Me.txtParam4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParam4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtParam4.Location = New System.Drawing.Point(160, 128)
        Me.txtParam4.Name = "txtParam4"
        Me.txtParam4.Size = New System.Drawing.Size(56, 22)
        Me.txtParam4.TabIndex = 20
        Me.txtParam4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUnit0
        '
        Me.lblUnit0.AutoSize = True
        Me.lblUnit0.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit0.Location = New System.Drawing.Point(220, 20)
        Me.lblUnit0.Name = "lblUnit0"
        Me.lblUnit0.Size = New System.Drawing.Size(17, 12)
        Me.lblUnit0.TabIndex = 9
        Me.lblUnit0.Text = "20"
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit1.Location = New System.Drawing.Point(220, 48)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(17, 12)
        Me.lblUnit1.TabIndex = 12
        Me.lblUnit1.Text = "21"
        '
        'lblUnit2
        '
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit2.Location = New System.Drawing.Point(220, 76)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(17, 12)
        Me.lblUnit2.TabIndex = 15
        Me.lblUnit2.Text = "22"
        '
        'lblUnit3
        '
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit3.Location = New System.Drawing.Point(220, 104)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Size = New System.Drawing.Size(17, 12)
        Me.lblUnit3.TabIndex = 18
        Me.lblUnit3.Text = "23"
        '
        'lblUnit4
        '
        Me.lblUnit4.AutoSize = True
        Me.lblUnit4.ForeColor = System.Drawing.Color.Gray
        Me.lblUnit4.Location = New System.Drawing.Point(220, 132)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.Size = New System.Drawing.Size(17, 12)
        Me.lblUnit4.TabIndex = 21
        Me.lblUnit4.Text = "24"
        '
        'chkBoth
        '
        Me.chkBoth.AutoSize = True
        Me.chkBoth.Location = New System.Drawing.Point(268, 16)
        Me.chkBoth.Name = "chkBoth"
        Me.chkBoth.Size = New System.Drawing.Size(144, 16)
        Me.chkBoth.TabIndex = 22
        Me.chkBoth.Text = "部材の両側に荷重がある"
        Me.chkBoth.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(268, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "荷重形の説明"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.Location = New System.Drawing.Point(268, 60)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(172, 20)
        Me.txtName.TabIndex = 24
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(392, 416)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "完了"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(476, 416)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'picShape
        '
        Me.picShape.BackColor = System.Drawing.Color.White
        Me.picShape.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShape.Location = New System.Drawing.Point(452, 28)
        Me.picShape.Name = "picShape"
        Me.picShape.Size = New System.Drawing.Size(100, 100)
        Me.picShape.TabIndex = 23
        Me.picShape.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "使用する荷重形"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "荷重形の一覧"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(456, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "略図の表示"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(120, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(386, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "荷重形を選択して「設定」をクリックするか、または荷重形をダブルクリックしてください"
        '
        'LinkDraw
        '
        Me.LinkDraw.AutoSize = True
        Me.LinkDraw.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDraw.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDraw.Location = New System.Drawing.Point(520, 136)
        Me.LinkDraw.Name = "LinkDraw"
        Me.LinkDraw.Size = New System.Drawing.Size(29, 12)
        Me.LinkDraw.TabIndex = 26
        Me.LinkDraw.TabStop = True
        Me.LinkDraw.Text = "表示"
        '
        'LinkEdit
        '
        Me.LinkEdit.AutoSize = True
        Me.LinkEdit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit.Location = New System.Drawing.Point(84, 136)
        Me.LinkEdit.Name = "LinkEdit"
        Me.LinkEdit.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit.TabIndex = 6
        Me.LinkEdit.TabStop = True
        Me.LinkEdit.Text = "設定"
        '
        'chkShowAll
        '
        Me.chkShowAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowAll.AutoSize = True
        Me.chkShowAll.Location = New System.Drawing.Point(24, 420)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(196, 16)
        Me.chkShowAll.TabIndex = 27
        Me.chkShowAll.Text = "すべての荷重形を一画面に表示する"
        Me.chkShowAll.UseVisualStyleBackColor = True
        '
        'frmInputLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 452)
        Me.Controls.Add(Me.chkShowAll)
        Me.Controls.Add(Me.LinkDraw)
        Me.Controls.Add(Me.LinkEdit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picShape)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkBoth)
        Me.Controls.Add(Me.lblUnit4)
        Me.Controls.Add(Me.lblUnit3)
        Me.Controls.Add(Me.lblUnit2)
        Me.Controls.Add(Me.lblUnit1)
        Me.Controls.Add(Me.lblUnit0)
        Me.Controls.Add(Me.txtParam4)
        Me.Controls.Add(Me.txtParam3)
        Me.Controls.Add(Me.txtParam2)
        Me.Controls.Add(Me.txtParam1)
        Me.Controls.Add(Me.txtParam0)
        Me.Controls.Add(Me.lblParam4)
        Me.Controls.Add(Me.lblParam3)
        Me.Controls.Add(Me.lblParam2)
        Me.Controls.Add(Me.lblParam1)
        Me.Controls.Add(Me.lblParam0)
        Me.Controls.Add(Me.picParam)
        Me.Controls.Add(Me.lstLoad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputLoad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "荷重形の編集"
        CType(Me.picParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lstLoad As System.Windows.Forms.ListView
    Friend WithEvents picParam As System.Windows.Forms.PictureBox
    Friend WithEvents lblParam0 As System.Windows.Forms.Label
    Friend WithEvents lblParam1 As System.Windows.Forms.Label
    Friend WithEvents lblParam2 As System.Windows.Forms.Label
    Friend WithEvents lblParam3 As System.Windows.Forms.Label
    Friend WithEvents lblParam4 As System.Windows.Forms.Label
    Friend WithEvents txtParam0 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam1 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam2 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam3 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam4 As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit0 As System.Windows.Forms.Label
    Friend WithEvents lblUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUnit3 As System.Windows.Forms.Label
    Friend WithEvents lblUnit4 As System.Windows.Forms.Label
    Friend WithEvents chkBoth As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picShape As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkDraw As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
End Class
