<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.LinkEditH = New System.Windows.Forms.LinkLabel
        Me.LinkAddH = New System.Windows.Forms.LinkLabel
        Me.lblMax = New System.Windows.Forms.Label
        Me.lblSumH = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkDeleteH = New System.Windows.Forms.LinkLabel
        Me.ListBoxH = New System.Windows.Forms.ListBox
        Me.ListBoxW = New System.Windows.Forms.ListBox
        Me.ListBoxC = New System.Windows.Forms.ListBox
        Me.ListBoxL = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSumW = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LinkAddW = New System.Windows.Forms.LinkLabel
        Me.LinkEditW = New System.Windows.Forms.LinkLabel
        Me.LinkDeleteW = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblSumC = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LinkAddC = New System.Windows.Forms.LinkLabel
        Me.LinkEditC = New System.Windows.Forms.LinkLabel
        Me.LinkDeleteC = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblSumL = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LinkAddL = New System.Windows.Forms.LinkLabel
        Me.LinkEditL = New System.Windows.Forms.LinkLabel
        Me.LinkDeleteL = New System.Windows.Forms.LinkLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(612, 296)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(536, 296)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "完了"
        '
        'LinkEditH
        '
        Me.LinkEditH.AutoSize = True
        Me.LinkEditH.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEditH.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEditH.Location = New System.Drawing.Point(68, 260)
        Me.LinkEditH.Name = "LinkEditH"
        Me.LinkEditH.Size = New System.Drawing.Size(29, 12)
        Me.LinkEditH.TabIndex = 9
        Me.LinkEditH.TabStop = True
        Me.LinkEditH.Tag = "0"
        Me.LinkEditH.Text = "修正"
        '
        'LinkAddH
        '
        Me.LinkAddH.AutoSize = True
        Me.LinkAddH.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddH.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddH.Location = New System.Drawing.Point(12, 260)
        Me.LinkAddH.Name = "LinkAddH"
        Me.LinkAddH.Size = New System.Drawing.Size(29, 12)
        Me.LinkAddH.TabIndex = 8
        Me.LinkAddH.TabStop = True
        Me.LinkAddH.Tag = "0"
        Me.LinkAddH.Text = "追加"
        '
        'lblMax
        '
        Me.lblMax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMax.Location = New System.Drawing.Point(128, 234)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(28, 16)
        Me.lblMax.TabIndex = 7
        Me.lblMax.Text = "20"
        Me.lblMax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSumH
        '
        Me.lblSumH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumH.Location = New System.Drawing.Point(128, 214)
        Me.lblSumH.Name = "lblSumH"
        Me.lblSumH.Size = New System.Drawing.Size(28, 16)
        Me.lblSumH.TabIndex = 5
        Me.lblSumH.Text = "0"
        Me.lblSumH.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "現在の登録データ数 ："
        '
        'LinkDeleteH
        '
        Me.LinkDeleteH.AutoSize = True
        Me.LinkDeleteH.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteH.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteH.Location = New System.Drawing.Point(124, 260)
        Me.LinkDeleteH.Name = "LinkDeleteH"
        Me.LinkDeleteH.Size = New System.Drawing.Size(29, 12)
        Me.LinkDeleteH.TabIndex = 10
        Me.LinkDeleteH.TabStop = True
        Me.LinkDeleteH.Tag = "0"
        Me.LinkDeleteH.Text = "削除"
        '
        'ListBoxH
        '
        Me.ListBoxH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxH.FormattingEnabled = True
        Me.ListBoxH.ItemHeight = 14
        Me.ListBoxH.Location = New System.Drawing.Point(12, 32)
        Me.ListBoxH.Name = "ListBoxH"
        Me.ListBoxH.Size = New System.Drawing.Size(156, 172)
        Me.ListBoxH.TabIndex = 3
        '
        'ListBoxW
        '
        Me.ListBoxW.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxW.FormattingEnabled = True
        Me.ListBoxW.ItemHeight = 14
        Me.ListBoxW.Location = New System.Drawing.Point(184, 32)
        Me.ListBoxW.Name = "ListBoxW"
        Me.ListBoxW.Size = New System.Drawing.Size(156, 172)
        Me.ListBoxW.TabIndex = 12
        '
        'ListBoxC
        '
        Me.ListBoxC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxC.FormattingEnabled = True
        Me.ListBoxC.ItemHeight = 14
        Me.ListBoxC.Location = New System.Drawing.Point(356, 32)
        Me.ListBoxC.Name = "ListBoxC"
        Me.ListBoxC.Size = New System.Drawing.Size(156, 172)
        Me.ListBoxC.TabIndex = 21
        '
        'ListBoxL
        '
        Me.ListBoxL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxL.FormattingEnabled = True
        Me.ListBoxL.ItemHeight = 14
        Me.ListBoxL.Location = New System.Drawing.Point(528, 32)
        Me.ListBoxL.Name = "ListBoxL"
        Me.ListBoxL.Size = New System.Drawing.Size(156, 172)
        Me.ListBoxL.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "登録可能なデータ数 ："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "H 形鋼"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(188, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "現在の登録データ数 ："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(188, 236)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "登録可能なデータ数 ："
        '
        'lblSumW
        '
        Me.lblSumW.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumW.Location = New System.Drawing.Point(304, 214)
        Me.lblSumW.Name = "lblSumW"
        Me.lblSumW.Size = New System.Drawing.Size(28, 16)
        Me.lblSumW.TabIndex = 14
        Me.lblSumW.Text = "0"
        Me.lblSumW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(304, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "10"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkAddW
        '
        Me.LinkAddW.AutoSize = True
        Me.LinkAddW.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddW.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddW.Location = New System.Drawing.Point(188, 260)
        Me.LinkAddW.Name = "LinkAddW"
        Me.LinkAddW.Size = New System.Drawing.Size(29, 12)
        Me.LinkAddW.TabIndex = 17
        Me.LinkAddW.TabStop = True
        Me.LinkAddW.Tag = "1"
        Me.LinkAddW.Text = "追加"
        '
        'LinkEditW
        '
        Me.LinkEditW.AutoSize = True
        Me.LinkEditW.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEditW.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEditW.Location = New System.Drawing.Point(244, 260)
        Me.LinkEditW.Name = "LinkEditW"
        Me.LinkEditW.Size = New System.Drawing.Size(29, 12)
        Me.LinkEditW.TabIndex = 18
        Me.LinkEditW.TabStop = True
        Me.LinkEditW.Tag = "1"
        Me.LinkEditW.Text = "修正"
        '
        'LinkDeleteW
        '
        Me.LinkDeleteW.AutoSize = True
        Me.LinkDeleteW.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteW.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteW.Location = New System.Drawing.Point(300, 260)
        Me.LinkDeleteW.Name = "LinkDeleteW"
        Me.LinkDeleteW.Size = New System.Drawing.Size(29, 12)
        Me.LinkDeleteW.TabIndex = 19
        Me.LinkDeleteW.TabStop = True
        Me.LinkDeleteW.Tag = "1"
        Me.LinkDeleteW.Text = "削除"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(188, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "溝形鋼"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(356, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "現在の登録データ数 ："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(356, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "登録可能なデータ数 ："
        '
        'lblSumC
        '
        Me.lblSumC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumC.Location = New System.Drawing.Point(472, 214)
        Me.lblSumC.Name = "lblSumC"
        Me.lblSumC.Size = New System.Drawing.Size(28, 16)
        Me.lblSumC.TabIndex = 23
        Me.lblSumC.Text = "0"
        Me.lblSumC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(472, 234)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 16)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "10"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkAddC
        '
        Me.LinkAddC.AutoSize = True
        Me.LinkAddC.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddC.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddC.Location = New System.Drawing.Point(356, 260)
        Me.LinkAddC.Name = "LinkAddC"
        Me.LinkAddC.Size = New System.Drawing.Size(29, 12)
        Me.LinkAddC.TabIndex = 26
        Me.LinkAddC.TabStop = True
        Me.LinkAddC.Tag = "2"
        Me.LinkAddC.Text = "追加"
        '
        'LinkEditC
        '
        Me.LinkEditC.AutoSize = True
        Me.LinkEditC.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEditC.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEditC.Location = New System.Drawing.Point(412, 260)
        Me.LinkEditC.Name = "LinkEditC"
        Me.LinkEditC.Size = New System.Drawing.Size(29, 12)
        Me.LinkEditC.TabIndex = 27
        Me.LinkEditC.TabStop = True
        Me.LinkEditC.Tag = "2"
        Me.LinkEditC.Text = "修正"
        '
        'LinkDeleteC
        '
        Me.LinkDeleteC.AutoSize = True
        Me.LinkDeleteC.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteC.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteC.Location = New System.Drawing.Point(468, 260)
        Me.LinkDeleteC.Name = "LinkDeleteC"
        Me.LinkDeleteC.Size = New System.Drawing.Size(29, 12)
        Me.LinkDeleteC.TabIndex = 28
        Me.LinkDeleteC.TabStop = True
        Me.LinkDeleteC.Tag = "2"
        Me.LinkDeleteC.Text = "削除"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(364, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "リップ溝形鋼"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(532, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 12)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "現在の登録データ数 ："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(532, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 12)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "登録可能なデータ数 ："
        '
        'lblSumL
        '
        Me.lblSumL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumL.Location = New System.Drawing.Point(648, 214)
        Me.lblSumL.Name = "lblSumL"
        Me.lblSumL.Size = New System.Drawing.Size(28, 16)
        Me.lblSumL.TabIndex = 32
        Me.lblSumL.Text = "0"
        Me.lblSumL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(648, 234)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "10"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkAddL
        '
        Me.LinkAddL.AutoSize = True
        Me.LinkAddL.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddL.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddL.Location = New System.Drawing.Point(532, 260)
        Me.LinkAddL.Name = "LinkAddL"
        Me.LinkAddL.Size = New System.Drawing.Size(29, 12)
        Me.LinkAddL.TabIndex = 35
        Me.LinkAddL.TabStop = True
        Me.LinkAddL.Tag = "3"
        Me.LinkAddL.Text = "追加"
        '
        'LinkEditL
        '
        Me.LinkEditL.AutoSize = True
        Me.LinkEditL.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEditL.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEditL.Location = New System.Drawing.Point(588, 260)
        Me.LinkEditL.Name = "LinkEditL"
        Me.LinkEditL.Size = New System.Drawing.Size(29, 12)
        Me.LinkEditL.TabIndex = 36
        Me.LinkEditL.TabStop = True
        Me.LinkEditL.Tag = "3"
        Me.LinkEditL.Text = "修正"
        '
        'LinkDeleteL
        '
        Me.LinkDeleteL.AutoSize = True
        Me.LinkDeleteL.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteL.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteL.Location = New System.Drawing.Point(644, 260)
        Me.LinkDeleteL.Name = "LinkDeleteL"
        Me.LinkDeleteL.Size = New System.Drawing.Size(29, 12)
        Me.LinkDeleteL.TabIndex = 37
        Me.LinkDeleteL.TabStop = True
        Me.LinkDeleteL.Tag = "3"
        Me.LinkDeleteL.Text = "削除"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(532, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 12)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "山形鋼"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(701, 335)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBoxL)
        Me.Controls.Add(Me.ListBoxC)
        Me.Controls.Add(Me.ListBoxW)
        Me.Controls.Add(Me.ListBoxH)
        Me.Controls.Add(Me.LinkDeleteL)
        Me.Controls.Add(Me.LinkDeleteC)
        Me.Controls.Add(Me.LinkDeleteW)
        Me.Controls.Add(Me.LinkDeleteH)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LinkEditL)
        Me.Controls.Add(Me.LinkEditC)
        Me.Controls.Add(Me.LinkEditW)
        Me.Controls.Add(Me.LinkEditH)
        Me.Controls.Add(Me.LinkAddL)
        Me.Controls.Add(Me.LinkAddC)
        Me.Controls.Add(Me.LinkAddW)
        Me.Controls.Add(Me.LinkAddH)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.lblSumL)
        Me.Controls.Add(Me.lblSumC)
        Me.Controls.Add(Me.lblSumW)
        Me.Controls.Add(Me.lblSumH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "形鋼の追加登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents LinkEditH As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkAddH As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblSumH As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkDeleteH As System.Windows.Forms.LinkLabel
    Friend WithEvents ListBoxH As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxW As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxC As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxL As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSumW As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkAddW As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkEditW As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDeleteW As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSumC As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkAddC As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkEditC As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDeleteC As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblSumL As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LinkAddL As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkEditL As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDeleteL As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
