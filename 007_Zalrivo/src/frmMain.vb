Option Strict On
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "コントロールの定義"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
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
        Me.mnuPrintData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBeforeData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNextData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDuplicate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopyData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSortData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPutData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPreview = New System.Windows.Forms.ToolStripButton
        Me.btnDuplicate = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.lblThisData = New System.Windows.Forms.ToolStripLabel
        Me.cboTitle = New System.Windows.Forms.ToolStripComboBox
        Me.lblDataNum = New System.Windows.Forms.ToolStripLabel
        Me.btnBefore = New System.Windows.Forms.ToolStripButton
        Me.btnNext = New System.Windows.Forms.ToolStripButton
        Me.btnNewData = New System.Windows.Forms.ToolStripButton
        Me.btnPutData = New System.Windows.Forms.ToolStripButton
        Me.btnCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.LabelQu = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelFlange = New System.Windows.Forms.Label
        Me.LabelQLR = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.LabelMu = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.LabelPos4 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.LabelPos2 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.LabelPos1 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelPos3 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.LabelPos5 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ImgHifuku = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label42 = New System.Windows.Forms.Label
        Me.cboBoltMat = New System.Windows.Forms.ComboBox
        Me.LabelSteelMat1 = New System.Windows.Forms.Label
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox
        Me.LabelSteelMat0 = New System.Windows.Forms.Label
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboHinge = New System.Windows.Forms.ComboBox
        Me.LabelML = New System.Windows.Forms.Label
        Me.lblDatf2 = New System.Windows.Forms.Label
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblDatf3 = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtDati8 = New System.Windows.Forms.NumericUpDown
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.cboBolt1 = New System.Windows.Forms.ComboBox
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.cboLine1 = New System.Windows.Forms.ComboBox
        Me.LabelE2 = New System.Windows.Forms.Label
        Me.LabelP = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.LabelE1 = New System.Windows.Forms.Label
        Me.cboBolt0 = New System.Windows.Forms.ComboBox
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboLine0 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.chkSize = New System.Windows.Forms.CheckBox
        Me.chkShape = New System.Windows.Forms.CheckBox
        Me.cboMem1 = New System.Windows.Forms.ComboBox
        Me.LabelMM1 = New System.Windows.Forms.Label
        Me.LabelX13 = New System.Windows.Forms.Label
        Me.LabelX12 = New System.Windows.Forms.Label
        Me.LabelX11 = New System.Windows.Forms.Label
        Me.txtDatf27 = New System.Windows.Forms.TextBox
        Me.txtDatf26 = New System.Windows.Forms.TextBox
        Me.txtDatf25 = New System.Windows.Forms.TextBox
        Me.txtDatf24 = New System.Windows.Forms.TextBox
        Me.LabelSize1 = New System.Windows.Forms.Label
        Me.cboShape1 = New System.Windows.Forms.ComboBox
        Me.LabelShape1 = New System.Windows.Forms.Label
        Me.cboMem0 = New System.Windows.Forms.ComboBox
        Me.LabelMM0 = New System.Windows.Forms.Label
        Me.LabelX03 = New System.Windows.Forms.Label
        Me.LabelX02 = New System.Windows.Forms.Label
        Me.LabelX01 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.LabelSize0 = New System.Windows.Forms.Label
        Me.cboShape0 = New System.Windows.Forms.ComboBox
        Me.LabelShape0 = New System.Windows.Forms.Label
        Me.LabelL = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelLj = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LinkDefault = New System.Windows.Forms.LinkLabel
        Me.chkBolt = New System.Windows.Forms.CheckBox
        Me.cboSosei = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtSvf14 = New System.Windows.Forms.TextBox
        Me.txtSvf15 = New System.Windows.Forms.TextBox
        Me.txtSvf16 = New System.Windows.Forms.TextBox
        Me.txtSvf10 = New System.Windows.Forms.TextBox
        Me.txtSvf12 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtSvf11 = New System.Windows.Forms.TextBox
        Me.txtSvf13 = New System.Windows.Forms.TextBox
        Me.txtSvf17 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(728, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(70, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(239, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(239, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        '
        'mnuName
        '
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Size = New System.Drawing.Size(239, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(239, 26)
        Me.mnuSave.Text = "上書き保存(&S)"
        '
        'mnuNameOld
        '
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Size = New System.Drawing.Size(239, 26)
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(236, 6)
        '
        'mnuPrnStyle
        '
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Size = New System.Drawing.Size(239, 26)
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(239, 26)
        Me.mnuPrint.Tag = "0"
        Me.mnuPrint.Text = "印刷(&P)..."
        '
        'mnuPreview
        '
        Me.mnuPreview.Image = CType(resources.GetObject("mnuPreview.Image"), System.Drawing.Image)
        Me.mnuPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Size = New System.Drawing.Size(239, 26)
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        '
        'mnuPrintData
        '
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Size = New System.Drawing.Size(239, 26)
        Me.mnuPrintData.Tag = "1"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(239, 26)
        Me.mnuExit.Text = "終了(&X)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(61, 20)
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mnuBeforeData
        '
        Me.mnuBeforeData.Image = CType(resources.GetObject("mnuBeforeData.Image"), System.Drawing.Image)
        Me.mnuBeforeData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Size = New System.Drawing.Size(224, 26)
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        '
        'mnuNextData
        '
        Me.mnuNextData.Image = CType(resources.GetObject("mnuNextData.Image"), System.Drawing.Image)
        Me.mnuNextData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Size = New System.Drawing.Size(224, 26)
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        '
        'mnuNewData
        '
        Me.mnuNewData.Image = CType(resources.GetObject("mnuNewData.Image"), System.Drawing.Image)
        Me.mnuNewData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Size = New System.Drawing.Size(224, 26)
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(221, 6)
        '
        'mnuDuplicate
        '
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Size = New System.Drawing.Size(224, 26)
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        '
        'mnuCopyData
        '
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Size = New System.Drawing.Size(224, 26)
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        '
        'mnuDeleteData
        '
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Size = New System.Drawing.Size(224, 26)
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        '
        'mnuSortData
        '
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Size = New System.Drawing.Size(224, 26)
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(61, 20)
        Me.mnuRun.Text = "実行(&R)"
        '
        'mnuCalc
        '
        Me.mnuCalc.Image = CType(resources.GetObject("mnuCalc.Image"), System.Drawing.Image)
        Me.mnuCalc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Size = New System.Drawing.Size(143, 26)
        Me.mnuCalc.Text = "計算(&C)"
        '
        'mnuPutData
        '
        Me.mnuPutData.Image = CType(resources.GetObject("mnuPutData.Image"), System.Drawing.Image)
        Me.mnuPutData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Size = New System.Drawing.Size(143, 26)
        Me.mnuPutData.Text = "確定(&P)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(728, 27)
        Me.ToolStrip1.TabIndex = 5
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
        'btnDuplicate
        '
        Me.btnDuplicate.AutoSize = False
        Me.btnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Image)
        Me.btnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(30, 24)
        Me.btnDuplicate.ToolTipText = "直前のデータをコピー"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'lblThisData
        '
        Me.lblThisData.AutoSize = False
        Me.lblThisData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblThisData.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThisData.Name = "lblThisData"
        Me.lblThisData.Size = New System.Drawing.Size(66, 24)
        Me.lblThisData.Text = "このデータ"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(220, 27)
        Me.cboTitle.ToolTipText = "現在表示しているデータ"
        '
        'lblDataNum
        '
        Me.lblDataNum.AutoSize = False
        Me.lblDataNum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblDataNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.Size = New System.Drawing.Size(72, 24)
        Me.lblDataNum.Text = "1 / 0"
        '
        'btnBefore
        '
        Me.btnBefore.AutoSize = False
        Me.btnBefore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBefore.Image = CType(resources.GetObject("btnBefore.Image"), System.Drawing.Image)
        Me.btnBefore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(30, 24)
        Me.btnBefore.ToolTipText = "前のデータ"
        '
        'btnNext
        '
        Me.btnNext.AutoSize = False
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 24)
        Me.btnNext.ToolTipText = "次のデータ"
        '
        'btnNewData
        '
        Me.btnNewData.AutoSize = False
        Me.btnNewData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewData.Image = CType(resources.GetObject("btnNewData.Image"), System.Drawing.Image)
        Me.btnNewData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Size = New System.Drawing.Size(30, 24)
        Me.btnNewData.ToolTipText = TITLE_NEW
        '
        'btnPutData
        '
        Me.btnPutData.Image = CType(resources.GetObject("btnPutData.Image"), System.Drawing.Image)
        Me.btnPutData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Size = New System.Drawing.Size(53, 24)
        Me.btnPutData.Text = "確定"
        '
        'btnCalc
        '
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(53, 24)
        Me.btnCalc.Text = "計算"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(56, 264)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(260, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 264)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.Label60)
        Me.PanelResult.Controls.Add(Me.LabelQu)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.LabelFlange)
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label59)
        Me.PanelResult.Controls.Add(Me.LabelMu)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label62)
        Me.PanelResult.Controls.Add(Me.Label61)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelPos3)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.LabelPos5)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(308, 172)
        Me.PanelResult.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(24, 128)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(18, 12)
        Me.Label18.TabIndex = 98
        Me.Label18.Text = "→"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(112, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 98
        Me.Label17.Text = "="
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(112, 128)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(11, 12)
        Me.Label45.TabIndex = 96
        Me.Label45.Text = "="
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.Transparent
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(128, 128)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf13.TabIndex = 99
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.Transparent
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(172, 128)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(100, 16)
        Me.lblResf14.TabIndex = 100
        Me.lblResf14.Text = "14"
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.Transparent
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(128, 148)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf15.TabIndex = 101
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.Transparent
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(172, 148)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(100, 16)
        Me.lblResf16.TabIndex = 102
        Me.lblResf16.Text = "16"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(52, 146)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(23, 14)
        Me.Label60.TabIndex = 82
        Me.Label60.Text = "Qu"
        '
        'LabelQu
        '
        Me.LabelQu.AutoSize = True
        Me.LabelQu.BackColor = System.Drawing.Color.Transparent
        Me.LabelQu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQu.Location = New System.Drawing.Point(52, 96)
        Me.LabelQu.Name = "LabelQu"
        Me.LabelQu.Size = New System.Drawing.Size(23, 14)
        Me.LabelQu.TabIndex = 82
        Me.LabelQu.Text = "Qu"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 12)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "耐力の内訳"
        '
        'LabelFlange
        '
        Me.LabelFlange.AutoSize = True
        Me.LabelFlange.BackColor = System.Drawing.Color.Transparent
        Me.LabelFlange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFlange.Location = New System.Drawing.Point(8, 58)
        Me.LabelFlange.Name = "LabelFlange"
        Me.LabelFlange.Size = New System.Drawing.Size(40, 12)
        Me.LabelFlange.TabIndex = 39
        Me.LabelFlange.Text = "フランジ"
        '
        'LabelQLR
        '
        Me.LabelQLR.AutoSize = True
        Me.LabelQLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR.Location = New System.Drawing.Point(16, 78)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(30, 12)
        Me.LabelQLR.TabIndex = 44
        Me.LabelQLR.Text = "ウェブ"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(84, 96)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(36, 16)
        Me.lblResf10.TabIndex = 54
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(52, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 14)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Mu"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(52, 126)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 14)
        Me.Label59.TabIndex = 38
        Me.Label59.Text = "Mu"
        '
        'LabelMu
        '
        Me.LabelMu.AutoSize = True
        Me.LabelMu.BackColor = System.Drawing.Color.Transparent
        Me.LabelMu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMu.Location = New System.Drawing.Point(52, 56)
        Me.LabelMu.Name = "LabelMu"
        Me.LabelMu.Size = New System.Drawing.Size(23, 14)
        Me.LabelMu.TabIndex = 38
        Me.LabelMu.Text = "Mu"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(128, 76)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(36, 16)
        Me.lblResf6.TabIndex = 52
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(264, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "縁端"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(216, 76)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(36, 16)
        Me.lblResf8.TabIndex = 51
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(220, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "縁端"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(76, 148)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(19, 12)
        Me.Label62.TabIndex = 94
        Me.Label62.Text = "kN"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(76, 128)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 12)
        Me.Label61.TabIndex = 94
        Me.Label61.Text = "kN・m"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(80, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(122, 12)
        Me.Label48.TabIndex = 94
        Me.Label48.Text = "太字が採用値をあらわす"
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(128, 96)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(36, 16)
        Me.lblResf11.TabIndex = 50
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos4
        '
        Me.LabelPos4.AutoSize = True
        Me.LabelPos4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos4.Location = New System.Drawing.Point(220, 20)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(29, 12)
        Me.LabelPos4.TabIndex = 2
        Me.LabelPos4.Text = "母材"
        Me.LabelPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(260, 76)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(36, 16)
        Me.lblResf9.TabIndex = 49
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos2
        '
        Me.LabelPos2.AutoSize = True
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(132, 36)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(29, 12)
        Me.LabelPos2.TabIndex = 1
        Me.LabelPos2.Text = "添板"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(172, 76)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(36, 16)
        Me.lblResf7.TabIndex = 48
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos1
        '
        Me.LabelPos1.AutoSize = True
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(88, 36)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(29, 12)
        Me.LabelPos1.TabIndex = 25
        Me.LabelPos1.Text = "母材"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(84, 76)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(36, 16)
        Me.lblResf5.TabIndex = 47
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(216, 56)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(36, 16)
        Me.lblResf3.TabIndex = 46
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos3
        '
        Me.LabelPos3.AutoSize = True
        Me.LabelPos3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos3.Location = New System.Drawing.Point(172, 36)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(33, 12)
        Me.LabelPos3.TabIndex = 30
        Me.LabelPos3.Text = "ボルト"
        Me.LabelPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(260, 56)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(36, 16)
        Me.lblResf4.TabIndex = 5
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos5
        '
        Me.LabelPos5.AutoSize = True
        Me.LabelPos5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos5.Location = New System.Drawing.Point(264, 20)
        Me.LabelPos5.Name = "LabelPos5"
        Me.LabelPos5.Size = New System.Drawing.Size(29, 12)
        Me.LabelPos5.TabIndex = 31
        Me.LabelPos5.Text = "添板"
        Me.LabelPos5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(172, 56)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2.TabIndex = 3
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(260, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 16)
        Me.Label27.TabIndex = 91
        Me.Label27.Text = "-"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(128, 56)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(36, 16)
        Me.lblResf1.TabIndex = 2
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(216, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 16)
        Me.Label28.TabIndex = 92
        Me.Label28.Text = "-"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(84, 56)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(36, 16)
        Me.lblResf0.TabIndex = 1
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(172, 96)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(36, 16)
        Me.lblResf12.TabIndex = 53
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImgHifuku
        '
        Me.ImgHifuku.ImageStream = CType(resources.GetObject("ImgHifuku.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgHifuku.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgHifuku.Images.SetKeyName(0, "Hifuku1.bmp")
        Me.ImgHifuku.Images.SetKeyName(1, "Hifuku2.bmp")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "計算結果"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(328, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 548)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.cboBoltMat)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat1)
        Me.TabPage1.Controls.Add(Me.cboSteelMat1)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat0)
        Me.TabPage1.Controls.Add(Me.cboSteelMat0)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.cboHinge)
        Me.TabPage1.Controls.Add(Me.LabelML)
        Me.TabPage1.Controls.Add(Me.lblDatf2)
        Me.TabPage1.Controls.Add(Me.txtDatf12)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.lblDatf3)
        Me.TabPage1.Controls.Add(Me.txtDatf13)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txtDati9)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.txtDati8)
        Me.TabPage1.Controls.Add(Me.txtDati7)
        Me.TabPage1.Controls.Add(Me.cboBolt1)
        Me.TabPage1.Controls.Add(Me.txtDati6)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.cboLine1)
        Me.TabPage1.Controls.Add(Me.LabelE2)
        Me.TabPage1.Controls.Add(Me.LabelP)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txtDati4)
        Me.TabPage1.Controls.Add(Me.txtDati2)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtDati3)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txtDati5)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtDati1)
        Me.TabPage1.Controls.Add(Me.LabelE1)
        Me.TabPage1.Controls.Add(Me.cboBolt0)
        Me.TabPage1.Controls.Add(Me.txtDati0)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cboLine0)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtTitle)
        Me.TabPage1.Controls.Add(Me.chkSize)
        Me.TabPage1.Controls.Add(Me.chkShape)
        Me.TabPage1.Controls.Add(Me.cboMem1)
        Me.TabPage1.Controls.Add(Me.LabelMM1)
        Me.TabPage1.Controls.Add(Me.LabelX13)
        Me.TabPage1.Controls.Add(Me.LabelX12)
        Me.TabPage1.Controls.Add(Me.LabelX11)
        Me.TabPage1.Controls.Add(Me.txtDatf27)
        Me.TabPage1.Controls.Add(Me.txtDatf26)
        Me.TabPage1.Controls.Add(Me.txtDatf25)
        Me.TabPage1.Controls.Add(Me.txtDatf24)
        Me.TabPage1.Controls.Add(Me.LabelSize1)
        Me.TabPage1.Controls.Add(Me.cboShape1)
        Me.TabPage1.Controls.Add(Me.LabelShape1)
        Me.TabPage1.Controls.Add(Me.cboMem0)
        Me.TabPage1.Controls.Add(Me.LabelMM0)
        Me.TabPage1.Controls.Add(Me.LabelX03)
        Me.TabPage1.Controls.Add(Me.LabelX02)
        Me.TabPage1.Controls.Add(Me.LabelX01)
        Me.TabPage1.Controls.Add(Me.txtDatf23)
        Me.TabPage1.Controls.Add(Me.txtDatf22)
        Me.TabPage1.Controls.Add(Me.txtDatf21)
        Me.TabPage1.Controls.Add(Me.txtDatf20)
        Me.TabPage1.Controls.Add(Me.LabelSize0)
        Me.TabPage1.Controls.Add(Me.cboShape0)
        Me.TabPage1.Controls.Add(Me.LabelShape0)
        Me.TabPage1.Controls.Add(Me.LabelL)
        Me.TabPage1.Controls.Add(Me.txtDatf10)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.LabelLj)
        Me.TabPage1.Controls.Add(Me.txtDatf11)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(388, 523)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(92, 496)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 12)
        Me.Label42.TabIndex = 89
        Me.Label42.Text = "高力ボルト"
        '
        'cboBoltMat
        '
        Me.cboBoltMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoltMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoltMat.Items.AddRange(New Object() {"F8T", "F10T", "F11T"})
        Me.cboBoltMat.Location = New System.Drawing.Point(156, 492)
        Me.cboBoltMat.Name = "cboBoltMat"
        Me.cboBoltMat.Size = New System.Drawing.Size(80, 22)
        Me.cboBoltMat.TabIndex = 90
        '
        'LabelSteelMat1
        '
        Me.LabelSteelMat1.AutoSize = True
        Me.LabelSteelMat1.Location = New System.Drawing.Point(248, 468)
        Me.LabelSteelMat1.Name = "LabelSteelMat1"
        Me.LabelSteelMat1.Size = New System.Drawing.Size(29, 12)
        Me.LabelSteelMat1.TabIndex = 87
        Me.LabelSteelMat1.Text = "中央"
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(284, 464)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(80, 22)
        Me.cboSteelMat1.TabIndex = 88
        '
        'LabelSteelMat0
        '
        Me.LabelSteelMat0.AutoSize = True
        Me.LabelSteelMat0.Location = New System.Drawing.Point(92, 468)
        Me.LabelSteelMat0.Name = "LabelSteelMat0"
        Me.LabelSteelMat0.Size = New System.Drawing.Size(57, 12)
        Me.LabelSteelMat0.TabIndex = 85
        Me.LabelSteelMat0.Text = "鋼材 端部"
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(156, 464)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(80, 22)
        Me.cboSteelMat0.TabIndex = 86
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(92, 412)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 12)
        Me.Label34.TabIndex = 76
        Me.Label34.Text = "塑性ヒンジの位置"
        '
        'cboHinge
        '
        Me.cboHinge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHinge.Items.AddRange(New Object() {"両端", "左端のみ", "右端のみ", "なし"})
        Me.cboHinge.Location = New System.Drawing.Point(188, 408)
        Me.cboHinge.Name = "cboHinge"
        Me.cboHinge.Size = New System.Drawing.Size(88, 20)
        Me.cboHinge.TabIndex = 77
        '
        'LabelML
        '
        Me.LabelML.AutoSize = True
        Me.LabelML.Location = New System.Drawing.Point(92, 440)
        Me.LabelML.Name = "LabelML"
        Me.LabelML.Size = New System.Drawing.Size(51, 12)
        Me.LabelML.TabIndex = 78
        Me.LabelML.Text = "材端曲げ"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(152, 440)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf2.TabIndex = 79
        Me.lblDatf2.Text = "左端"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(188, 436)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 80
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(336, 440)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 12)
        Me.Label39.TabIndex = 83
        Me.Label39.Text = "kN・m"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Location = New System.Drawing.Point(248, 440)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf3.TabIndex = 81
        Me.lblDatf3.Text = "右端"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(284, 436)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 82
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(92, 384)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 12)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "1枚の添板の厚さ"
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(188, 380)
        Me.txtDati9.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(48, 22)
        Me.txtDati9.TabIndex = 73
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(240, 384)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "mm"
        '
        'txtDati8
        '
        Me.txtDati8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati8.Location = New System.Drawing.Point(204, 304)
        Me.txtDati8.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(44, 22)
        Me.txtDati8.TabIndex = 54
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(128, 304)
        Me.txtDati7.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(44, 22)
        Me.txtDati7.TabIndex = 52
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBolt1
        '
        Me.cboBolt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt1.Items.AddRange(New Object() {"M12", "M16", "M20", "M22", "M24"})
        Me.cboBolt1.Location = New System.Drawing.Point(256, 276)
        Me.cboBolt1.Name = "cboBolt1"
        Me.cboBolt1.Size = New System.Drawing.Size(52, 22)
        Me.cboBolt1.TabIndex = 48
        Me.cboBolt1.Tag = "1"
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(204, 276)
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(44, 22)
        Me.txtDati6.TabIndex = 46
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(100, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 12)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "本数 - 径 - 配列"
        '
        'cboLine1
        '
        Me.cboLine1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLine1.Items.AddRange(New Object() {"1列", "2列"})
        Me.cboLine1.Location = New System.Drawing.Point(316, 276)
        Me.cboLine1.Name = "cboLine1"
        Me.cboLine1.Size = New System.Drawing.Size(60, 22)
        Me.cboLine1.TabIndex = 50
        '
        'LabelE2
        '
        Me.LabelE2.AutoSize = True
        Me.LabelE2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelE2.Location = New System.Drawing.Point(180, 308)
        Me.LabelE2.Name = "LabelE2"
        Me.LabelE2.Size = New System.Drawing.Size(21, 14)
        Me.LabelE2.TabIndex = 53
        Me.LabelE2.Text = "e2"
        '
        'LabelP
        '
        Me.LabelP.AutoSize = True
        Me.LabelP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelP.Location = New System.Drawing.Point(108, 308)
        Me.LabelP.Name = "LabelP"
        Me.LabelP.Size = New System.Drawing.Size(14, 14)
        Me.LabelP.TabIndex = 51
        Me.LabelP.Text = "p"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(252, 308)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 12)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "mm"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(332, 332)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 65
        Me.Label46.Text = "幅"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(192, 332)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 59
        Me.Label33.Text = "幅"
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(188, 352)
        Me.txtDati4.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(48, 22)
        Me.txtDati4.TabIndex = 63
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(128, 352)
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(44, 22)
        Me.txtDati2.TabIndex = 61
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(176, 356)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 16)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "x"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(280, 332)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(25, 12)
        Me.Label44.TabIndex = 64
        Me.Label44.Text = "厚さ"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(104, 356)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "上"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(136, 332)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 12)
        Me.Label19.TabIndex = 58
        Me.Label19.Text = "厚さ"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(244, 356)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "下"
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(268, 352)
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(44, 22)
        Me.txtDati3.TabIndex = 68
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(316, 356)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 16)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "x"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(352, 332)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 12)
        Me.Label43.TabIndex = 66
        Me.Label43.Text = "mm"
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(328, 352)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(48, 22)
        Me.txtDati5.TabIndex = 70
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(212, 332)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 12)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "mm"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 280)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 12)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "ウェブのボルト"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 412)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 12)
        Me.Label40.TabIndex = 75
        Me.Label40.Text = "設計応力"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 468)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 84
        Me.Label41.Text = "使用材料"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 384)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 12)
        Me.Label31.TabIndex = 71
        Me.Label31.Text = "ウェブの添板"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(12, 332)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 12)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "フランジの添板"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 12)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "フランジのボルト"
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(128, 252)
        Me.txtDati1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(44, 22)
        Me.txtDati1.TabIndex = 42
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelE1
        '
        Me.LabelE1.AutoSize = True
        Me.LabelE1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelE1.Location = New System.Drawing.Point(100, 256)
        Me.LabelE1.Name = "LabelE1"
        Me.LabelE1.Size = New System.Drawing.Size(21, 14)
        Me.LabelE1.TabIndex = 41
        Me.LabelE1.Text = "e1"
        '
        'cboBolt0
        '
        Me.cboBolt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt0.Items.AddRange(New Object() {"M12", "M16", "M20", "M22", "M24"})
        Me.cboBolt0.Location = New System.Drawing.Point(256, 228)
        Me.cboBolt0.Name = "cboBolt0"
        Me.cboBolt0.Size = New System.Drawing.Size(52, 22)
        Me.cboBolt0.TabIndex = 38
        Me.cboBolt0.Tag = "0"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(204, 228)
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(44, 22)
        Me.txtDati0.TabIndex = 36
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(100, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "本数 - 径 - 配列"
        '
        'cboLine0
        '
        Me.cboLine0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLine0.Items.AddRange(New Object() {"1列", "2列", "チドリ"})
        Me.cboLine0.Location = New System.Drawing.Point(316, 228)
        Me.cboLine0.Name = "cboLine0"
        Me.cboLine0.Size = New System.Drawing.Size(60, 22)
        Me.cboLine0.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(176, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "表題"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(52, 12)
        Me.txtTitle.MaxLength = 49
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(252, 22)
        Me.txtTitle.TabIndex = 1
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.Location = New System.Drawing.Point(144, 204)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(162, 16)
        Me.chkSize.TabIndex = 33
        Me.chkSize.Text = "端部・中央は同じ部材サイズ"
        '
        'chkShape
        '
        Me.chkShape.AutoSize = True
        Me.chkShape.Location = New System.Drawing.Point(144, 180)
        Me.chkShape.Name = "chkShape"
        Me.chkShape.Size = New System.Drawing.Size(157, 16)
        Me.chkShape.TabIndex = 32
        Me.chkShape.Text = "端部・中央は同じ部材種別"
        '
        'cboMem1
        '
        Me.cboMem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem1.Location = New System.Drawing.Point(128, 124)
        Me.cboMem1.Name = "cboMem1"
        Me.cboMem1.Size = New System.Drawing.Size(176, 22)
        Me.cboMem1.TabIndex = 22
        Me.cboMem1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(308, 156)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 31
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(240, 156)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 29
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(172, 156)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 27
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(104, 156)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 25
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(256, 152)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf27.TabIndex = 30
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(188, 152)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 28
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(120, 152)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 26
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(52, 152)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 24
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(16, 156)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 23
        Me.LabelSize1.Text = "BH -"
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(52, 124)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(68, 20)
        Me.cboShape1.TabIndex = 21
        Me.cboShape1.Tag = "1"
        '
        'LabelShape1
        '
        Me.LabelShape1.AutoSize = True
        Me.LabelShape1.Location = New System.Drawing.Point(12, 128)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(29, 12)
        Me.LabelShape1.TabIndex = 20
        Me.LabelShape1.Text = "中央"
        Me.LabelShape1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem0
        '
        Me.cboMem0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem0.Location = New System.Drawing.Point(128, 68)
        Me.cboMem0.Name = "cboMem0"
        Me.cboMem0.Size = New System.Drawing.Size(176, 22)
        Me.cboMem0.TabIndex = 10
        Me.cboMem0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(308, 100)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 19
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(240, 100)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 17
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(172, 100)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 15
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(104, 100)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 13
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(256, 96)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 18
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(188, 96)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 16
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(120, 96)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 14
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(52, 96)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 12
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(16, 100)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 11
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(52, 68)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(68, 20)
        Me.cboShape0.TabIndex = 9
        Me.cboShape0.Tag = "0"
        '
        'LabelShape0
        '
        Me.LabelShape0.AutoSize = True
        Me.LabelShape0.Location = New System.Drawing.Point(12, 72)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(29, 12)
        Me.LabelShape0.TabIndex = 8
        Me.LabelShape0.Text = "端部"
        Me.LabelShape0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(24, 44)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = "L"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(52, 40)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(104, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "m"
        '
        'LabelLj
        '
        Me.LabelLj.AutoSize = True
        Me.LabelLj.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLj.Location = New System.Drawing.Point(128, 44)
        Me.LabelLj.Name = "LabelLj"
        Me.LabelLj.Size = New System.Drawing.Size(41, 12)
        Me.LabelLj.TabIndex = 5
        Me.LabelLj.Text = "継手長"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(176, 40)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 6
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(228, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "m"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.LinkDefault)
        Me.TabPage2.Controls.Add(Me.chkBolt)
        Me.TabPage2.Controls.Add(Me.cboSosei)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.txtSvf14)
        Me.TabPage2.Controls.Add(Me.txtSvf15)
        Me.TabPage2.Controls.Add(Me.txtSvf16)
        Me.TabPage2.Controls.Add(Me.txtSvf10)
        Me.TabPage2.Controls.Add(Me.txtSvf12)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.txtSvf11)
        Me.TabPage2.Controls.Add(Me.txtSvf13)
        Me.TabPage2.Controls.Add(Me.txtSvf17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(388, 523)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'LinkDefault
        '
        Me.LinkDefault.AutoSize = True
        Me.LinkDefault.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDefault.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDefault.Location = New System.Drawing.Point(184, 132)
        Me.LinkDefault.Name = "LinkDefault"
        Me.LinkDefault.Size = New System.Drawing.Size(121, 12)
        Me.LinkDefault.TabIndex = 17
        Me.LinkDefault.TabStop = True
        Me.LinkDefault.Text = "割増率の初期値の設定"
        '
        'chkBolt
        '
        Me.chkBolt.AutoSize = True
        Me.chkBolt.Location = New System.Drawing.Point(24, 220)
        Me.chkBolt.Name = "chkBolt"
        Me.chkBolt.Size = New System.Drawing.Size(194, 16)
        Me.chkBolt.TabIndex = 21
        Me.chkBolt.Text = "ねじ部がせん断面にかかるものとする"
        '
        'cboSosei
        '
        Me.cboSosei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSosei.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSosei.Items.AddRange(New Object() {"L/10 と梁せいの 2 倍の大きい方を塑性化領域とする", "L/10 と梁せいの 2 倍の小さい方を塑性化領域とする", "つねに塑性化領域内にあるものとして計算する", "つねに塑性化領域内にないものとして計算する"})
        Me.cboSosei.Location = New System.Drawing.Point(24, 168)
        Me.cboSosei.Name = "cboSosei"
        Me.cboSosei.Size = New System.Drawing.Size(320, 21)
        Me.cboSosei.TabIndex = 19
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(24, 104)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 14)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "490N級"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(12, 200)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(73, 12)
        Me.Label58.TabIndex = 20
        Me.Label58.Text = "ボルトの耐力"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(12, 148)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(107, 12)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "塑性化領域の定義"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(12, 12)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 12)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "応力割増率"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(24, 76)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(48, 14)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "400N級"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(72, 32)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(111, 12)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "塑性化領域外の場合"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(196, 32)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(111, 12)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "塑性化領域内の場合"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(260, 52)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(37, 12)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "せん断"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(212, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 12)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "曲げ"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(136, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 12)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "せん断"
        '
        'txtSvf14
        '
        Me.txtSvf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf14.Location = New System.Drawing.Point(132, 72)
        Me.txtSvf14.Name = "txtSvf14"
        Me.txtSvf14.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf14.TabIndex = 9
        Me.txtSvf14.Text = "Svf14"
        Me.txtSvf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf15
        '
        Me.txtSvf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf15.Location = New System.Drawing.Point(256, 72)
        Me.txtSvf15.Name = "txtSvf15"
        Me.txtSvf15.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf15.TabIndex = 11
        Me.txtSvf15.Text = "Svf15"
        Me.txtSvf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf16
        '
        Me.txtSvf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf16.Location = New System.Drawing.Point(132, 100)
        Me.txtSvf16.Name = "txtSvf16"
        Me.txtSvf16.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf16.TabIndex = 14
        Me.txtSvf16.Text = "Svf16"
        Me.txtSvf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf10
        '
        Me.txtSvf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf10.Location = New System.Drawing.Point(76, 72)
        Me.txtSvf10.Name = "txtSvf10"
        Me.txtSvf10.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf10.TabIndex = 8
        Me.txtSvf10.Text = "Svf10"
        Me.txtSvf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf12
        '
        Me.txtSvf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(76, 100)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf12.TabIndex = 13
        Me.txtSvf12.Text = "Svf12"
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(88, 52)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(27, 12)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "曲げ"
        '
        'txtSvf11
        '
        Me.txtSvf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf11.Location = New System.Drawing.Point(200, 72)
        Me.txtSvf11.Name = "txtSvf11"
        Me.txtSvf11.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf11.TabIndex = 10
        Me.txtSvf11.Text = "Svf11"
        Me.txtSvf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(200, 100)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf13.TabIndex = 15
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf17
        '
        Me.txtSvf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf17.Location = New System.Drawing.Point(256, 100)
        Me.txtSvf17.Name = "txtSvf17"
        Me.txtSvf17.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf17.TabIndex = 16
        Me.txtSvf17.Text = "Svf17"
        Me.txtSvf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 300)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 280)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(728, 615)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = XML_ROOT
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelResult.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
