<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrnStyle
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

    Friend WithEvents cboLineWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkCapStyle As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCaption As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboPagePos As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblPage1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPage0 As System.Windows.Forms.Label
    Friend WithEvents chkPage As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMargin4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkSection As System.Windows.Forms.CheckBox
    Friend WithEvents cboLineSpace As System.Windows.Forms.ComboBox
    Friend WithEvents chkCentering As System.Windows.Forms.CheckBox
    Friend WithEvents txtDati4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboFont1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMargin3 As System.Windows.Forms.Label
    Friend WithEvents lblMargin2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMargin1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMargin0 As System.Windows.Forms.Label
    Friend WithEvents cboFont0 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboFontName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtDati6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LinkReset As System.Windows.Forms.LinkLabel

#Region "Windows フォーム デザイナで生成されたコード "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cboLineWidth = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkCapStyle = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCaption = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboPagePos = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblPage1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblPage0 = New System.Windows.Forms.Label
        Me.chkPage = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.lblMargin4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkSection = New System.Windows.Forms.CheckBox
        Me.cboLineSpace = New System.Windows.Forms.ComboBox
        Me.chkCentering = New System.Windows.Forms.CheckBox
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboFont1 = New System.Windows.Forms.ComboBox
        Me.lblMargin3 = New System.Windows.Forms.Label
        Me.lblMargin2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblMargin1 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblMargin0 = New System.Windows.Forms.Label
        Me.cboFont0 = New System.Windows.Forms.ComboBox
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.cboFontName = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.LinkReset = New System.Windows.Forms.LinkLabel
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboLineWidth
        '
        Me.cboLineWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineWidth.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLineWidth.Items.AddRange(New Object() {"最小", "0.15 mm", "0.3 mm"})
        Me.cboLineWidth.Location = New System.Drawing.Point(384, 248)
        Me.cboLineWidth.Name = "cboLineWidth"
        Me.cboLineWidth.Size = New System.Drawing.Size(108, 22)
        Me.cboLineWidth.TabIndex = 44
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(296, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 12)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "罫線"
        '
        'chkCapStyle
        '
        Me.chkCapStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCapStyle.Location = New System.Drawing.Point(312, 200)
        Me.chkCapStyle.Name = "chkCapStyle"
        Me.chkCapStyle.Size = New System.Drawing.Size(172, 16)
        Me.chkCapStyle.TabIndex = 41
        Me.chkCapStyle.Text = "表題はゴシック文字で印刷する"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(328, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 12)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "( 最初のページの冒頭に出力 )"
        '
        'txtCaption
        '
        Me.txtCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaption.Location = New System.Drawing.Point(312, 168)
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Size = New System.Drawing.Size(180, 22)
        Me.txtCaption.TabIndex = 40
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(292, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 12)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "表題"
        '
        'cboPagePos
        '
        Me.cboPagePos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPagePos.Items.AddRange(New Object() {"用紙の右端・上部", "用紙の右端・下部", "用紙の中央・上部", "用紙の中央・下部"})
        Me.cboPagePos.Location = New System.Drawing.Point(312, 108)
        Me.cboPagePos.Name = "cboPagePos"
        Me.cboPagePos.Size = New System.Drawing.Size(180, 20)
        Me.cboPagePos.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(292, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 12)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "ページ番号"
        '
        'lblPage1
        '
        Me.lblPage1.AutoSize = True
        Me.lblPage1.Location = New System.Drawing.Point(312, 88)
        Me.lblPage1.Name = "lblPage1"
        Me.lblPage1.Size = New System.Drawing.Size(117, 12)
        Me.lblPage1.TabIndex = 36
        Me.lblPage1.Text = "ページ番号の出力位置"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(228, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "mm"
        '
        'lblPage0
        '
        Me.lblPage0.AutoSize = True
        Me.lblPage0.Location = New System.Drawing.Point(312, 64)
        Me.lblPage0.Name = "lblPage0"
        Me.lblPage0.Size = New System.Drawing.Size(105, 12)
        Me.lblPage0.TabIndex = 34
        Me.lblPage0.Text = "ページ番号の初期値"
        '
        'chkPage
        '
        Me.chkPage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPage.Location = New System.Drawing.Point(312, 36)
        Me.chkPage.Name = "chkPage"
        Me.chkPage.Size = New System.Drawing.Size(172, 16)
        Me.chkPage.TabIndex = 33
        Me.chkPage.Text = "ページ番号を出力する"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 12)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "配置"
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(432, 60)
        Me.txtDati5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(60, 22)
        Me.txtDati5.TabIndex = 35
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMargin4
        '
        Me.lblMargin4.AutoSize = True
        Me.lblMargin4.Location = New System.Drawing.Point(64, 316)
        Me.lblMargin4.Name = "lblMargin4"
        Me.lblMargin4.Size = New System.Drawing.Size(97, 12)
        Me.lblMargin4.TabIndex = 29
        Me.lblMargin4.Text = "左右の段組の間隔"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 12)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "用紙の余白"
        '
        'chkSection
        '
        Me.chkSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSection.Location = New System.Drawing.Point(36, 288)
        Me.chkSection.Name = "chkSection"
        Me.chkSection.Size = New System.Drawing.Size(200, 16)
        Me.chkSection.TabIndex = 28
        Me.chkSection.Text = "左右二段に段組出力する"
        '
        'cboLineSpace
        '
        Me.cboLineSpace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLineSpace.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLineSpace.Items.AddRange(New Object() {"1行", "1.25行", "1.5行"})
        Me.cboLineSpace.Location = New System.Drawing.Point(72, 120)
        Me.cboLineSpace.Name = "cboLineSpace"
        Me.cboLineSpace.Size = New System.Drawing.Size(124, 22)
        Me.cboLineSpace.TabIndex = 12
        '
        'chkCentering
        '
        Me.chkCentering.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCentering.Location = New System.Drawing.Point(36, 265)
        Me.chkCentering.Name = "chkCentering"
        Me.chkCentering.Size = New System.Drawing.Size(200, 16)
        Me.chkCentering.TabIndex = 27
        Me.chkCentering.Text = "左右方向は用紙中央に出力する"
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(172, 312)
        Me.txtDati4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(52, 22)
        Me.txtDati4.TabIndex = 30
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "文字・行間"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "行間"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(112, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "mm"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(112, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(204, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "ポイント"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(228, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "mm"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(228, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "mm"
        '
        'cboFont1
        '
        Me.cboFont1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFont1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont1.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12"})
        Me.cboFont1.Location = New System.Drawing.Point(136, 92)
        Me.cboFont1.Name = "cboFont1"
        Me.cboFont1.Size = New System.Drawing.Size(60, 22)
        Me.cboFont1.TabIndex = 9
        '
        'lblMargin3
        '
        Me.lblMargin3.AutoSize = True
        Me.lblMargin3.Location = New System.Drawing.Point(148, 215)
        Me.lblMargin3.Name = "lblMargin3"
        Me.lblMargin3.Size = New System.Drawing.Size(17, 12)
        Me.lblMargin3.TabIndex = 23
        Me.lblMargin3.Text = "下"
        '
        'lblMargin2
        '
        Me.lblMargin2.AutoSize = True
        Me.lblMargin2.Location = New System.Drawing.Point(32, 216)
        Me.lblMargin2.Name = "lblMargin2"
        Me.lblMargin2.Size = New System.Drawing.Size(17, 12)
        Me.lblMargin2.TabIndex = 20
        Me.lblMargin2.Text = "上"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "図中の文字のサイズ"
        '
        'lblMargin1
        '
        Me.lblMargin1.AutoSize = True
        Me.lblMargin1.Location = New System.Drawing.Point(148, 184)
        Me.lblMargin1.Name = "lblMargin1"
        Me.lblMargin1.Size = New System.Drawing.Size(17, 12)
        Me.lblMargin1.TabIndex = 17
        Me.lblMargin1.Text = "右"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(424, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'lblMargin0
        '
        Me.lblMargin0.AutoSize = True
        Me.lblMargin0.Location = New System.Drawing.Point(32, 185)
        Me.lblMargin0.Name = "lblMargin0"
        Me.lblMargin0.Size = New System.Drawing.Size(17, 12)
        Me.lblMargin0.TabIndex = 14
        Me.lblMargin0.Text = "左"
        '
        'cboFont0
        '
        Me.cboFont0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFont0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont0.Items.AddRange(New Object() {"8", "9", "10", "11", "12"})
        Me.cboFont0.Location = New System.Drawing.Point(136, 64)
        Me.cboFont0.Name = "cboFont0"
        Me.cboFont0.Size = New System.Drawing.Size(60, 22)
        Me.cboFont0.TabIndex = 6
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(56, 181)
        Me.txtDati0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(52, 22)
        Me.txtDati0.TabIndex = 15
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "通常の文字のサイズ"
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(172, 180)
        Me.txtDati1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(52, 22)
        Me.txtDati1.TabIndex = 18
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(56, 212)
        Me.txtDati2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(52, 22)
        Me.txtDati2.TabIndex = 21
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(172, 211)
        Me.txtDati3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(52, 22)
        Me.txtDati3.TabIndex = 24
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboFontName
        '
        Me.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFontName.Items.AddRange(New Object() {"ＭＳ 明朝", "ＭＳ ゴシック"})
        Me.cboFontName.Location = New System.Drawing.Point(72, 36)
        Me.cboFontName.Name = "cboFontName"
        Me.cboFontName.Size = New System.Drawing.Size(124, 22)
        Me.cboFontName.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "書体"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(348, 336)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "完了"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(204, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "ポイント"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(312, 252)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "罫線の太さ"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(312, 280)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 12)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "罫線と文字の間隔"
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(416, 276)
        Me.txtDati6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(52, 22)
        Me.txtDati6.TabIndex = 46
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(472, 280)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 12)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "dot"
        '
        'LinkReset
        '
        Me.LinkReset.AutoSize = True
        Me.LinkReset.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkReset.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkReset.Location = New System.Drawing.Point(16, 344)
        Me.LinkReset.Name = "LinkReset"
        Me.LinkReset.Size = New System.Drawing.Size(141, 12)
        Me.LinkReset.TabIndex = 48
        Me.LinkReset.TabStop = True
        Me.LinkReset.Text = "全項目を初期設定値に戻す"
        '
        'frmPrnStyle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 373)
        Me.Controls.Add(Me.LinkReset)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cboLineWidth)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.chkCapStyle)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtCaption)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboPagePos)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblPage1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblPage0)
        Me.Controls.Add(Me.chkPage)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtDati5)
        Me.Controls.Add(Me.lblMargin4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkSection)
        Me.Controls.Add(Me.cboLineSpace)
        Me.Controls.Add(Me.chkCentering)
        Me.Controls.Add(Me.txtDati6)
        Me.Controls.Add(Me.txtDati4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboFont1)
        Me.Controls.Add(Me.lblMargin3)
        Me.Controls.Add(Me.lblMargin2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblMargin1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblMargin0)
        Me.Controls.Add(Me.cboFont0)
        Me.Controls.Add(Me.txtDati0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDati1)
        Me.Controls.Add(Me.txtDati2)
        Me.Controls.Add(Me.txtDati3)
        Me.Controls.Add(Me.cboFontName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrnStyle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷書式の設定"
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
