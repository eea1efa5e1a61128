Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Resources
Imports Microsoft.Win32

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrnStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboOpt0 = New System.Windows.Forms.ComboBox
        Me.cboOpt2 = New System.Windows.Forms.ComboBox
        Me.cboOpt1 = New System.Windows.Forms.ComboBox
        Me.lblDatq0 = New System.Windows.Forms.Label
        Me.lblDatq1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboOpt6 = New System.Windows.Forms.ComboBox
        Me.lblDatq8 = New System.Windows.Forms.Label
        Me.txtDatq8 = New System.Windows.Forms.TextBox
        Me.lblDatq9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.lblDatq16 = New System.Windows.Forms.Label
        Me.lblDatq15 = New System.Windows.Forms.Label
        Me.lblDatq13 = New System.Windows.Forms.Label
        Me.lblDatq12 = New System.Windows.Forms.Label
        Me.lblDatq11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCn2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCn1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCn = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDatq3 = New System.Windows.Forms.TextBox
        Me.txtDatq2 = New System.Windows.Forms.TextBox
        Me.txtDatq4 = New System.Windows.Forms.TextBox
        Me.txtDatq5 = New System.Windows.Forms.TextBox
        Me.lblDatq2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblDatq3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDatq1 = New System.Windows.Forms.TextBox
        Me.txtDatq0 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDatq6 = New System.Windows.Forms.TextBox
        Me.txtDatq7 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblDatq14 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkOpt5 = New System.Windows.Forms.CheckBox
        Me.cboOpt4 = New System.Windows.Forms.ComboBox
        Me.cboOpt3 = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.LinkLD = New System.Windows.Forms.LinkLabel
        Me.txtDat01 = New System.Windows.Forms.TextBox
        Me.lblDatq7 = New System.Windows.Forms.Label
        Me.lblDatq6 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDat00 = New System.Windows.Forms.TextBox
        Me.lblDatq4 = New System.Windows.Forms.Label
        Me.lblDatq5 = New System.Windows.Forms.Label
        Me.PanelPile = New System.Windows.Forms.Panel
        Me.PanelPile2 = New System.Windows.Forms.Panel
        Me.lvPile2 = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.PanelPile1 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lvPile1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.PanelPile3 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.lvPile3 = New System.Windows.Forms.ListView
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnCalc1 = New System.Windows.Forms.Button
        Me.LinkClearData = New System.Windows.Forms.LinkLabel
        Me.LinkDeleteData = New System.Windows.Forms.LinkLabel
        Me.LinkUpdateData = New System.Windows.Forms.LinkLabel
        Me.LinkAddData = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelPile.SuspendLayout()
        Me.PanelPile2.SuspendLayout()
        Me.PanelPile1.SuspendLayout()
        Me.PanelPile3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(66, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(219, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(219, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        '
        'mnuName
        '
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Size = New System.Drawing.Size(219, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(219, 26)
        Me.mnuSave.Text = "上書き保存(&S)"
        '
        'mnuNameOld
        '
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Size = New System.Drawing.Size(219, 26)
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'mnuPrnStyle
        '
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrint.Tag = "0"
        Me.mnuPrint.Text = "印刷(&P)..."
        '
        'mnuPreview
        '
        Me.mnuPreview.Image = CType(resources.GetObject("mnuPreview.Image"), System.Drawing.Image)
        Me.mnuPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Size = New System.Drawing.Size(219, 26)
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 26)
        Me.mnuExit.Text = "終了(&X)"
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(57, 20)
        Me.mnuRun.Text = "実行(&R)"
        '
        'mnuCalc
        '
        Me.mnuCalc.Image = CType(resources.GetObject("mnuCalc.Image"), System.Drawing.Image)
        Me.mnuCalc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Size = New System.Drawing.Size(132, 26)
        Me.mnuCalc.Tag = ""
        Me.mnuCalc.Text = "計算(&C)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.ToolStripSeparator3, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 27)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnOpen
        '
        Me.btnOpen.AutoSize = False
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(30, 24)
        Me.btnOpen.ToolTipText = "開く"
        '
        'btnSave
        '
        Me.btnSave.AutoSize = False
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 24)
        Me.btnSave.ToolTipText = "上書き保存"
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = False
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(30, 24)
        Me.btnPrint.ToolTipText = "印刷"
        '
        'btnPreview
        '
        Me.btnPreview.AutoSize = False
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(30, 24)
        Me.btnPreview.ToolTipText = "印刷プレビュー"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'btnCalc
        '
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(53, 24)
        Me.btnCalc.Text = "計算"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "杭の種類"
        '
        'cboOpt0
        '
        Me.cboOpt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt0.FormattingEnabled = True
        Me.cboOpt0.Items.AddRange(New Object() {"場所打ち杭 A", "場所打ち杭 B", "RALBEVAN 杭", "PC 杭", "鋼管杭"})
        Me.cboOpt0.Location = New System.Drawing.Point(76, 4)
        Me.cboOpt0.Name = "cboOpt0"
        Me.cboOpt0.Size = New System.Drawing.Size(148, 22)
        Me.cboOpt0.TabIndex = 1
        '
        'cboOpt2
        '
        Me.cboOpt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt2.Items.AddRange(New Object() {"A 種", "B 種", "C 種", "D 種", "E 種", "F 種"})
        Me.cboOpt2.Location = New System.Drawing.Point(144, 60)
        Me.cboOpt2.Name = "cboOpt2"
        Me.cboOpt2.Size = New System.Drawing.Size(80, 21)
        Me.cboOpt2.TabIndex = 6
        '
        'cboOpt1
        '
        Me.cboOpt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt1.Items.AddRange(New Object() {"打込み杭", "埋込み杭"})
        Me.cboOpt1.Location = New System.Drawing.Point(144, 32)
        Me.cboOpt1.Name = "cboOpt1"
        Me.cboOpt1.Size = New System.Drawing.Size(80, 20)
        Me.cboOpt1.TabIndex = 4
        '
        'lblDatq0
        '
        Me.lblDatq0.AutoSize = True
        Me.lblDatq0.Location = New System.Drawing.Point(108, 36)
        Me.lblDatq0.Name = "lblDatq0"
        Me.lblDatq0.Size = New System.Drawing.Size(29, 12)
        Me.lblDatq0.TabIndex = 3
        Me.lblDatq0.Text = "工法"
        '
        'lblDatq1
        '
        Me.lblDatq1.AutoSize = True
        Me.lblDatq1.Location = New System.Drawing.Point(108, 64)
        Me.lblDatq1.Name = "lblDatq1"
        Me.lblDatq1.Size = New System.Drawing.Size(29, 12)
        Me.lblDatq1.TabIndex = 5
        Me.lblDatq1.Text = "種別"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "RALBEVAN・PC 杭の場合"
        '
        'cboOpt6
        '
        Me.cboOpt6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt6.Items.AddRange(New Object() {"SKK400", "SKK490"})
        Me.cboOpt6.Location = New System.Drawing.Point(144, 88)
        Me.cboOpt6.Name = "cboOpt6"
        Me.cboOpt6.Size = New System.Drawing.Size(80, 22)
        Me.cboOpt6.TabIndex = 8
        '
        'lblDatq8
        '
        Me.lblDatq8.AutoSize = True
        Me.lblDatq8.Location = New System.Drawing.Point(28, 120)
        Me.lblDatq8.Name = "lblDatq8"
        Me.lblDatq8.Size = New System.Drawing.Size(146, 12)
        Me.lblDatq8.TabIndex = 10
        Me.lblDatq8.Text = "支持層への根入れ深さ/外径"
        '
        'txtDatq8
        '
        Me.txtDatq8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq8.Location = New System.Drawing.Point(180, 116)
        Me.txtDatq8.Name = "txtDatq8"
        Me.txtDatq8.Size = New System.Drawing.Size(44, 22)
        Me.txtDatq8.TabIndex = 11
        Me.txtDatq8.Text = "Datq8"
        Me.txtDatq8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq9
        '
        Me.lblDatq9.AutoSize = True
        Me.lblDatq9.Location = New System.Drawing.Point(108, 92)
        Me.lblDatq9.Name = "lblDatq9"
        Me.lblDatq9.Size = New System.Drawing.Size(29, 12)
        Me.lblDatq9.TabIndex = 7
        Me.lblDatq9.Text = "材質"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "鋼管杭の場合"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.chkDefault)
        Me.Panel1.Controls.Add(Me.lblDatq16)
        Me.Panel1.Controls.Add(Me.lblDatq15)
        Me.Panel1.Controls.Add(Me.lblDatq13)
        Me.Panel1.Controls.Add(Me.lblDatq12)
        Me.Panel1.Controls.Add(Me.lblDatq11)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtCn2)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtCn1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtCn)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtDatq3)
        Me.Panel1.Controls.Add(Me.txtDatq2)
        Me.Panel1.Controls.Add(Me.txtDatq4)
        Me.Panel1.Controls.Add(Me.txtDatq5)
        Me.Panel1.Controls.Add(Me.lblDatq2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblDatq3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtDatq1)
        Me.Panel1.Controls.Add(Me.txtDatq0)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.txtDatq6)
        Me.Panel1.Controls.Add(Me.txtDatq7)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.lblDatq14)
        Me.Panel1.Location = New System.Drawing.Point(8, 204)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 132)
        Me.Panel1.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(408, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 19)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "_"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "理論式による支持力の計算"
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.Location = New System.Drawing.Point(528, 40)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(163, 16)
        Me.chkDefault.TabIndex = 18
        Me.chkDefault.Text = "つねに既定の係数を使用する"
        '
        'lblDatq16
        '
        Me.lblDatq16.AutoSize = True
        Me.lblDatq16.Location = New System.Drawing.Point(280, 108)
        Me.lblDatq16.Name = "lblDatq16"
        Me.lblDatq16.Size = New System.Drawing.Size(51, 12)
        Me.lblDatq16.TabIndex = 38
        Me.lblDatq16.Text = "杭の全長"
        '
        'lblDatq15
        '
        Me.lblDatq15.AutoSize = True
        Me.lblDatq15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq15.Location = New System.Drawing.Point(540, 80)
        Me.lblDatq15.Name = "lblDatq15"
        Me.lblDatq15.Size = New System.Drawing.Size(19, 14)
        Me.lblDatq15.TabIndex = 32
        Me.lblDatq15.Text = "Lc"
        '
        'lblDatq13
        '
        Me.lblDatq13.AutoSize = True
        Me.lblDatq13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq13.Location = New System.Drawing.Point(312, 80)
        Me.lblDatq13.Name = "lblDatq13"
        Me.lblDatq13.Size = New System.Drawing.Size(18, 14)
        Me.lblDatq13.TabIndex = 25
        Me.lblDatq13.Text = "Ls"
        '
        'lblDatq12
        '
        Me.lblDatq12.AutoSize = True
        Me.lblDatq12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq12.Location = New System.Drawing.Point(220, 80)
        Me.lblDatq12.Name = "lblDatq12"
        Me.lblDatq12.Size = New System.Drawing.Size(20, 14)
        Me.lblDatq12.TabIndex = 23
        Me.lblDatq12.Text = "Ns"
        '
        'lblDatq11
        '
        Me.lblDatq11.AutoSize = True
        Me.lblDatq11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq11.Location = New System.Drawing.Point(132, 80)
        Me.lblDatq11.Name = "lblDatq11"
        Me.lblDatq11.Size = New System.Drawing.Size(15, 14)
        Me.lblDatq11.TabIndex = 21
        Me.lblDatq11.Text = "N"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(408, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 14)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "qu ･ Lc ) φ } - W"
        '
        'txtCn2
        '
        Me.txtCn2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCn2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCn2.Location = New System.Drawing.Point(364, 36)
        Me.txtCn2.Name = "txtCn2"
        Me.txtCn2.Size = New System.Drawing.Size(40, 22)
        Me.txtCn2.TabIndex = 14
        Me.txtCn2.Text = "Cn2"
        Me.txtCn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(304, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 14)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Ns ・ Ls +"
        '
        'txtCn1
        '
        Me.txtCn1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCn1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCn1.Location = New System.Drawing.Point(260, 36)
        Me.txtCn1.Name = "txtCn1"
        Me.txtCn1.Size = New System.Drawing.Size(40, 22)
        Me.txtCn1.TabIndex = 11
        Me.txtCn1.Text = "Cn1"
        Me.txtCn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(156, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 14)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "α ･ β ･ N ･ Ap + ("
        '
        'txtCn
        '
        Me.txtCn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCn.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCn.Location = New System.Drawing.Point(112, 36)
        Me.txtCn.Name = "txtCn"
        Me.txtCn.Size = New System.Drawing.Size(40, 22)
        Me.txtCn.TabIndex = 8
        Me.txtCn.Text = "Cn"
        Me.txtCn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 14)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Ra = ( 1 / 3 ) {"
        '
        'txtDatq3
        '
        Me.txtDatq3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq3.Location = New System.Drawing.Point(336, 76)
        Me.txtDatq3.Name = "txtDatq3"
        Me.txtDatq3.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq3.TabIndex = 26
        Me.txtDatq3.Text = "Datq3"
        Me.txtDatq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq2
        '
        Me.txtDatq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq2.Location = New System.Drawing.Point(244, 76)
        Me.txtDatq2.Name = "txtDatq2"
        Me.txtDatq2.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq2.TabIndex = 24
        Me.txtDatq2.Text = "Datq2"
        Me.txtDatq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq4
        '
        Me.txtDatq4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq4.Location = New System.Drawing.Point(436, 76)
        Me.txtDatq4.Name = "txtDatq4"
        Me.txtDatq4.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq4.TabIndex = 30
        Me.txtDatq4.Text = "Datq4"
        Me.txtDatq4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq5
        '
        Me.txtDatq5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq5.Location = New System.Drawing.Point(564, 76)
        Me.txtDatq5.Name = "txtDatq5"
        Me.txtDatq5.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq5.TabIndex = 33
        Me.txtDatq5.Text = "Datq5"
        Me.txtDatq5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq2
        '
        Me.lblDatq2.AutoSize = True
        Me.lblDatq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq2.Location = New System.Drawing.Point(44, 80)
        Me.lblDatq2.Name = "lblDatq2"
        Me.lblDatq2.Size = New System.Drawing.Size(14, 14)
        Me.lblDatq2.TabIndex = 19
        Me.lblDatq2.Text = "α"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(208, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 12)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "kN/m3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(392, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "m"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(620, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "m"
        '
        'lblDatq3
        '
        Me.lblDatq3.AutoSize = True
        Me.lblDatq3.Location = New System.Drawing.Point(44, 108)
        Me.lblDatq3.Name = "lblDatq3"
        Me.lblDatq3.Size = New System.Drawing.Size(99, 12)
        Me.lblDatq3.TabIndex = 35
        Me.lblDatq3.Text = "杭の地中単位重量"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(492, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "kN/m2"
        '
        'txtDatq1
        '
        Me.txtDatq1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq1.Location = New System.Drawing.Point(64, 76)
        Me.txtDatq1.Name = "txtDatq1"
        Me.txtDatq1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq1.TabIndex = 20
        Me.txtDatq1.Text = "Datq1"
        Me.txtDatq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq0
        '
        Me.txtDatq0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq0.Location = New System.Drawing.Point(152, 76)
        Me.txtDatq0.Name = "txtDatq0"
        Me.txtDatq0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq0.TabIndex = 22
        Me.txtDatq0.Text = "Datq0"
        Me.txtDatq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(132, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 19)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "_"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(220, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 19)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "_"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(412, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 19)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "_"
        '
        'txtDatq6
        '
        Me.txtDatq6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq6.Location = New System.Drawing.Point(152, 104)
        Me.txtDatq6.Name = "txtDatq6"
        Me.txtDatq6.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq6.TabIndex = 36
        Me.txtDatq6.Text = "Datq6"
        Me.txtDatq6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq7
        '
        Me.txtDatq7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq7.Location = New System.Drawing.Point(336, 104)
        Me.txtDatq7.Name = "txtDatq7"
        Me.txtDatq7.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq7.TabIndex = 39
        Me.txtDatq7.Text = "Datq7"
        Me.txtDatq7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(392, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 12)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "m"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(196, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 19)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "_"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(304, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 19)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "_"
        '
        'lblDatq14
        '
        Me.lblDatq14.AutoSize = True
        Me.lblDatq14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq14.Location = New System.Drawing.Point(412, 82)
        Me.lblDatq14.Name = "lblDatq14"
        Me.lblDatq14.Size = New System.Drawing.Size(21, 14)
        Me.lblDatq14.TabIndex = 29
        Me.lblDatq14.Text = "qu"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboOpt6)
        Me.Panel2.Controls.Add(Me.lblDatq8)
        Me.Panel2.Controls.Add(Me.txtDatq8)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblDatq9)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cboOpt2)
        Me.Panel2.Controls.Add(Me.cboOpt1)
        Me.Panel2.Controls.Add(Me.lblDatq0)
        Me.Panel2.Controls.Add(Me.lblDatq1)
        Me.Panel2.Controls.Add(Me.cboOpt0)
        Me.Panel2.Location = New System.Drawing.Point(8, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(252, 144)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkOpt5)
        Me.Panel3.Controls.Add(Me.cboOpt4)
        Me.Panel3.Controls.Add(Me.cboOpt3)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.LinkLD)
        Me.Panel3.Controls.Add(Me.txtDat01)
        Me.Panel3.Controls.Add(Me.lblDatq7)
        Me.Panel3.Controls.Add(Me.lblDatq6)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.txtDat00)
        Me.Panel3.Controls.Add(Me.lblDatq4)
        Me.Panel3.Controls.Add(Me.lblDatq5)
        Me.Panel3.Location = New System.Drawing.Point(260, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(464, 144)
        Me.Panel3.TabIndex = 1
        '
        'chkOpt5
        '
        Me.chkOpt5.AutoSize = True
        Me.chkOpt5.Location = New System.Drawing.Point(28, 124)
        Me.chkOpt5.Name = "chkOpt5"
        Me.chkOpt5.Size = New System.Drawing.Size(211, 16)
        Me.chkOpt5.TabIndex = 13
        Me.chkOpt5.Text = "行政指導による最大支持力を表示する"
        Me.chkOpt5.UseVisualStyleBackColor = True
        '
        'cboOpt4
        '
        Me.cboOpt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt4.FormattingEnabled = True
        Me.cboOpt4.Items.AddRange(New Object() {"既定値", "登録値", "考慮しない"})
        Me.cboOpt4.Location = New System.Drawing.Point(96, 76)
        Me.cboOpt4.Name = "cboOpt4"
        Me.cboOpt4.Size = New System.Drawing.Size(100, 20)
        Me.cboOpt4.TabIndex = 10
        '
        'cboOpt3
        '
        Me.cboOpt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt3.FormattingEnabled = True
        Me.cboOpt3.Items.AddRange(New Object() {"既定値", "右の値 x Ap"})
        Me.cboOpt3.Location = New System.Drawing.Point(96, 48)
        Me.cboOpt3.Name = "cboOpt3"
        Me.cboOpt3.Size = New System.Drawing.Size(100, 21)
        Me.cboOpt3.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 104)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 12)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "既製杭の場合"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "行政指導による支持力"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 12)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "場所打ち杭の場合"
        '
        'LinkLD
        '
        Me.LinkLD.AutoSize = True
        Me.LinkLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLD.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLD.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkLD.Location = New System.Drawing.Point(208, 80)
        Me.LinkLD.Name = "LinkLD"
        Me.LinkLD.Size = New System.Drawing.Size(101, 13)
        Me.LinkLD.TabIndex = 11
        Me.LinkLD.TabStop = True
        Me.LinkLD.Text = "L / d 低減値の登録"
        '
        'txtDat01
        '
        Me.txtDat01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDat01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDat01.Location = New System.Drawing.Point(356, 48)
        Me.txtDat01.Name = "txtDat01"
        Me.txtDat01.Size = New System.Drawing.Size(48, 22)
        Me.txtDat01.TabIndex = 7
        Me.txtDat01.Text = "Dat01"
        Me.txtDat01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq7
        '
        Me.lblDatq7.AutoSize = True
        Me.lblDatq7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq7.Location = New System.Drawing.Point(28, 80)
        Me.lblDatq7.Name = "lblDatq7"
        Me.lblDatq7.Size = New System.Drawing.Size(55, 13)
        Me.lblDatq7.TabIndex = 9
        Me.lblDatq7.Text = "L / d 低減"
        '
        'lblDatq6
        '
        Me.lblDatq6.AutoSize = True
        Me.lblDatq6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq6.Location = New System.Drawing.Point(308, 52)
        Me.lblDatq6.Name = "lblDatq6"
        Me.lblDatq6.Size = New System.Drawing.Size(40, 13)
        Me.lblDatq6.TabIndex = 6
        Me.lblDatq6.Text = "種別 B"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(408, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "kN/m2"
        '
        'txtDat00
        '
        Me.txtDat00.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDat00.Location = New System.Drawing.Point(252, 48)
        Me.txtDat00.Name = "txtDat00"
        Me.txtDat00.Size = New System.Drawing.Size(48, 22)
        Me.txtDat00.TabIndex = 5
        Me.txtDat00.Text = "Dat00"
        Me.txtDat00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq4
        '
        Me.lblDatq4.AutoSize = True
        Me.lblDatq4.Location = New System.Drawing.Point(28, 52)
        Me.lblDatq4.Name = "lblDatq4"
        Me.lblDatq4.Size = New System.Drawing.Size(65, 12)
        Me.lblDatq4.TabIndex = 2
        Me.lblDatq4.Text = "最大支持力"
        '
        'lblDatq5
        '
        Me.lblDatq5.AutoSize = True
        Me.lblDatq5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq5.Location = New System.Drawing.Point(204, 52)
        Me.lblDatq5.Name = "lblDatq5"
        Me.lblDatq5.Size = New System.Drawing.Size(41, 13)
        Me.lblDatq5.TabIndex = 4
        Me.lblDatq5.Text = "種別 A"
        '
        'PanelPile
        '
        Me.PanelPile.Controls.Add(Me.PanelPile2)
        Me.PanelPile.Controls.Add(Me.PanelPile1)
        Me.PanelPile.Controls.Add(Me.PanelPile3)
        Me.PanelPile.Controls.Add(Me.lblWarning)
        Me.PanelPile.Controls.Add(Me.Label24)
        Me.PanelPile.Controls.Add(Me.btnCalc1)
        Me.PanelPile.Controls.Add(Me.LinkClearData)
        Me.PanelPile.Controls.Add(Me.LinkDeleteData)
        Me.PanelPile.Controls.Add(Me.LinkUpdateData)
        Me.PanelPile.Controls.Add(Me.LinkAddData)
        Me.PanelPile.Location = New System.Drawing.Point(8, 340)
        Me.PanelPile.Name = "PanelPile"
        Me.PanelPile.Size = New System.Drawing.Size(712, 220)
        Me.PanelPile.TabIndex = 3
        '
        'PanelPile2
        '
        Me.PanelPile2.Controls.Add(Me.lvPile2)
        Me.PanelPile2.Controls.Add(Me.Label28)
        Me.PanelPile2.Controls.Add(Me.Label29)
        Me.PanelPile2.Location = New System.Drawing.Point(232, 4)
        Me.PanelPile2.Name = "PanelPile2"
        Me.PanelPile2.Size = New System.Drawing.Size(228, 156)
        Me.PanelPile2.TabIndex = 1
        '
        'lvPile2
        '
        Me.lvPile2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader18})
        Me.lvPile2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile2.FullRowSelect = True
        Me.lvPile2.GridLines = True
        Me.lvPile2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile2.HideSelection = False
        Me.lvPile2.Location = New System.Drawing.Point(8, 28)
        Me.lvPile2.MultiSelect = False
        Me.lvPile2.Name = "lvPile2"
        Me.lvPile2.Size = New System.Drawing.Size(700, 120)
        Me.lvPile2.TabIndex = 2
        Me.lvPile2.UseCompatibleStateImageBehavior = False
        Me.lvPile2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "* 外径"
        Me.ColumnHeader13.Width = 55
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "* 継手数"
        Me.ColumnHeader14.Width = 65
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "  R1"
        Me.ColumnHeader16.Width = 50
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "  R2"
        Me.ColumnHeader17.Width = 50
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "  Ra"
        Me.ColumnHeader19.Width = 50
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = " L/d"
        Me.ColumnHeader20.Width = 50
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "L/d 低減率"
        Me.ColumnHeader21.Width = 75
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "溶接低減率"
        Me.ColumnHeader22.Width = 80
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = " Ra1"
        Me.ColumnHeader23.Width = 50
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = " Ra2"
        Me.ColumnHeader24.Width = 50
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "* 設計"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "PHC杭・PC杭の入力と計算"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(160, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(386, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "* のある項目が入力値を表わす.  単位 ： mm, kN.   ( 入力可能なデータ数 ： 15 )"
        '
        'PanelPile1
        '
        Me.PanelPile1.Controls.Add(Me.Label33)
        Me.PanelPile1.Controls.Add(Me.Label26)
        Me.PanelPile1.Controls.Add(Me.lvPile1)
        Me.PanelPile1.Location = New System.Drawing.Point(4, 4)
        Me.PanelPile1.Name = "PanelPile1"
        Me.PanelPile1.Size = New System.Drawing.Size(224, 156)
        Me.PanelPile1.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(156, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(386, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "* のある項目が入力値を表わす.  単位 ： mm, kN.   ( 入力可能なデータ数 ： 15 )"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(139, 12)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "場所打ち杭の入力と計算"
        '
        'lvPile1
        '
        Me.lvPile1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvPile1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile1.FullRowSelect = True
        Me.lvPile1.GridLines = True
        Me.lvPile1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile1.HideSelection = False
        Me.lvPile1.Location = New System.Drawing.Point(8, 28)
        Me.lvPile1.MultiSelect = False
        Me.lvPile1.Name = "lvPile1"
        Me.lvPile1.Size = New System.Drawing.Size(700, 120)
        Me.lvPile1.TabIndex = 2
        Me.lvPile1.UseCompatibleStateImageBehavior = False
        Me.lvPile1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "* 杭径"
        Me.ColumnHeader1.Width = 55
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "* 拡底径"
        Me.ColumnHeader2.Width = 65
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "* 隣地低減"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "  R1"
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "  R2"
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "  W"
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "  Ra"
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = " L/d"
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "L/d 低減"
        Me.ColumnHeader9.Width = 64
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = " Ra1"
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = " Ra2"
        Me.ColumnHeader11.Width = 50
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "* 設計"
        Me.ColumnHeader12.Width = 55
        '
        'PanelPile3
        '
        Me.PanelPile3.Controls.Add(Me.Label31)
        Me.PanelPile3.Controls.Add(Me.lvPile3)
        Me.PanelPile3.Controls.Add(Me.Label32)
        Me.PanelPile3.Location = New System.Drawing.Point(464, 4)
        Me.PanelPile3.Name = "PanelPile3"
        Me.PanelPile3.Size = New System.Drawing.Size(440, 156)
        Me.PanelPile3.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(116, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "鋼管杭の入力と計算"
        '
        'lvPile3
        '
        Me.lvPile3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.lvPile3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile3.FullRowSelect = True
        Me.lvPile3.GridLines = True
        Me.lvPile3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile3.HideSelection = False
        Me.lvPile3.Location = New System.Drawing.Point(8, 28)
        Me.lvPile3.MultiSelect = False
        Me.lvPile3.Name = "lvPile3"
        Me.lvPile3.Size = New System.Drawing.Size(700, 120)
        Me.lvPile3.TabIndex = 2
        Me.lvPile3.UseCompatibleStateImageBehavior = False
        Me.lvPile3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "* 外径"
        Me.ColumnHeader25.Width = 55
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "* 板厚"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "* 継手数"
        Me.ColumnHeader27.Width = 65
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "  R1"
        Me.ColumnHeader28.Width = 50
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "  R2"
        Me.ColumnHeader29.Width = 50
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "  Ra"
        Me.ColumnHeader30.Width = 50
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = " L/d"
        Me.ColumnHeader31.Width = 50
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "L/d 低減"
        Me.ColumnHeader32.Width = 64
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "溶接低減"
        Me.ColumnHeader33.Width = 70
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = " Ra1"
        Me.ColumnHeader34.Width = 50
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = " Ra2"
        Me.ColumnHeader35.Width = 50
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "* 設計"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(132, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(386, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "* のある項目が入力値を表わす.  単位 ： mm, kN.   ( 入力可能なデータ数 ： 15 )"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(148, 184)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(424, 20)
        Me.lblWarning.TabIndex = 9
        Me.lblWarning.Text = "Warning"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(108, 184)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 14)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "情報"
        '
        'btnCalc1
        '
        Me.btnCalc1.Location = New System.Drawing.Point(12, 180)
        Me.btnCalc1.Name = "btnCalc1"
        Me.btnCalc1.Size = New System.Drawing.Size(84, 24)
        Me.btnCalc1.TabIndex = 7
        Me.btnCalc1.Text = "計算"
        Me.btnCalc1.UseVisualStyleBackColor = True
        '
        'LinkClearData
        '
        Me.LinkClearData.AutoSize = True
        Me.LinkClearData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkClearData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkClearData.Location = New System.Drawing.Point(344, 160)
        Me.LinkClearData.Name = "LinkClearData"
        Me.LinkClearData.Size = New System.Drawing.Size(79, 12)
        Me.LinkClearData.TabIndex = 6
        Me.LinkClearData.TabStop = True
        Me.LinkClearData.Text = "全データの削除"
        '
        'LinkDeleteData
        '
        Me.LinkDeleteData.AutoSize = True
        Me.LinkDeleteData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteData.Location = New System.Drawing.Point(220, 160)
        Me.LinkDeleteData.Name = "LinkDeleteData"
        Me.LinkDeleteData.Size = New System.Drawing.Size(109, 12)
        Me.LinkDeleteData.TabIndex = 5
        Me.LinkDeleteData.TabStop = True
        Me.LinkDeleteData.Text = "選択したデータの削除"
        '
        'LinkUpdateData
        '
        Me.LinkUpdateData.AutoSize = True
        Me.LinkUpdateData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdateData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUpdateData.Location = New System.Drawing.Point(96, 160)
        Me.LinkUpdateData.Name = "LinkUpdateData"
        Me.LinkUpdateData.Size = New System.Drawing.Size(109, 12)
        Me.LinkUpdateData.TabIndex = 4
        Me.LinkUpdateData.TabStop = True
        Me.LinkUpdateData.Text = "選択したデータの修正"
        '
        'LinkAddData
        '
        Me.LinkAddData.AutoSize = True
        Me.LinkAddData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddData.Location = New System.Drawing.Point(16, 160)
        Me.LinkAddData.Name = "LinkAddData"
        Me.LinkAddData.Size = New System.Drawing.Size(67, 12)
        Me.LinkAddData.TabIndex = 3
        Me.LinkAddData.TabStop = True
        Me.LinkAddData.Text = "データの追加"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 562)
        Me.Controls.Add(Me.PanelPile)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = XML_ROOT
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelPile.ResumeLayout(False)
        Me.PanelPile.PerformLayout()
        Me.PanelPile2.ResumeLayout(False)
        Me.PanelPile2.PerformLayout()
        Me.PanelPile1.ResumeLayout(False)
        Me.PanelPile1.PerformLayout()
        Me.PanelPile3.ResumeLayout(False)
        Me.PanelPile3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
