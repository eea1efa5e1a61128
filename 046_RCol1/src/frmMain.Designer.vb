Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナ で生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportText = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportXml = New System.Windows.Forms.ToolStripMenuItem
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
        Me.LabelXdQA = New System.Windows.Forms.Label
        Me.LabelXpw = New System.Windows.Forms.Label
        Me.LabelMy = New System.Windows.Forms.Label
        Me.LabelPw = New System.Windows.Forms.Label
        Me.LabelQSR = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.LabelQLR = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelNSR2 = New System.Windows.Forms.Label
        Me.LabelMSR1 = New System.Windows.Forms.Label
        Me.LabelMS = New System.Windows.Forms.Label
        Me.LabelMLR = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabelNS2 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.LabelNS1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.LabelPos2 = New System.Windows.Forms.Label
        Me.LabelPos1 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageInp1 = New System.Windows.Forms.TabPage
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtKaburi = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.LinkHiBar = New System.Windows.Forms.LinkLabel
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.cboYqs = New System.Windows.Forms.ComboBox
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboXqs = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.lblDatf20 = New System.Windows.Forms.Label
        Me.chkGamma = New System.Windows.Forms.CheckBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.chkHoko1 = New System.Windows.Forms.CheckBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.chkHoko0 = New System.Windows.Forms.CheckBox
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtDatf0 = New System.Windows.Forms.TextBox
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.lblDatf0 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radShape1 = New System.Windows.Forms.RadioButton
        Me.radShape0 = New System.Windows.Forms.RadioButton
        Me.lblDatf1 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtDatf5 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.lblDatf5 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDatf2 = New System.Windows.Forms.TextBox
        Me.txtDatf3 = New System.Windows.Forms.TextBox
        Me.txtDatf4 = New System.Windows.Forms.TextBox
        Me.lblDatf2 = New System.Windows.Forms.Label
        Me.lblDatf3 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtDatf6 = New System.Windows.Forms.TextBox
        Me.txtDatf7 = New System.Windows.Forms.TextBox
        Me.txtDatf8 = New System.Windows.Forms.TextBox
        Me.txtDatf9 = New System.Windows.Forms.TextBox
        Me.lblDatf4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.lblDatf6 = New System.Windows.Forms.Label
        Me.lblDatf7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblDatf21 = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPageInp2 = New System.Windows.Forms.TabPage
        Me.chkSnow = New System.Windows.Forms.CheckBox
        Me.cboQs3 = New System.Windows.Forms.ComboBox
        Me.cboQs2 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtQs11 = New System.Windows.Forms.TextBox
        Me.txtQs10 = New System.Windows.Forms.TextBox
        Me.txtQs9 = New System.Windows.Forms.TextBox
        Me.txtQs8 = New System.Windows.Forms.TextBox
        Me.txtQs7 = New System.Windows.Forms.TextBox
        Me.txtQs6 = New System.Windows.Forms.TextBox
        Me.txtQs5 = New System.Windows.Forms.TextBox
        Me.lblQs5 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblQs3 = New System.Windows.Forms.Label
        Me.cboQs1 = New System.Windows.Forms.ComboBox
        Me.cboQs0 = New System.Windows.Forms.ComboBox
        Me.lblQs0 = New System.Windows.Forms.Label
        Me.lblQs1 = New System.Windows.Forms.Label
        Me.txtQs0 = New System.Windows.Forms.TextBox
        Me.txtQs1 = New System.Windows.Forms.TextBox
        Me.txtQs2 = New System.Windows.Forms.TextBox
        Me.txtQs3 = New System.Windows.Forms.TextBox
        Me.txtQs4 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblOpt3 = New System.Windows.Forms.Label
        Me.lblDt1 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblQs2 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabPageInp3 = New System.Windows.Forms.TabPage
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtXf5 = New System.Windows.Forms.TextBox
        Me.txtXf4 = New System.Windows.Forms.TextBox
        Me.txtXf3 = New System.Windows.Forms.TextBox
        Me.txtXf2 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtXi1 = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtXf1 = New System.Windows.Forms.TextBox
        Me.txtXf0 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtXi0 = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.LinkCalcBar = New System.Windows.Forms.LinkLabel
        Me.LinkShowBar = New System.Windows.Forms.LinkLabel
        Me.Label74 = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
        Me.TabPageInp3.SuspendLayout()
        CType(Me.txtXi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXi0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripMenuItem1, Me.mnuImport, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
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
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(216, 6)
        '
        'mnuImport
        '
        Me.mnuImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportText, Me.mnuImportXml})
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(219, 26)
        Me.mnuImport.Text = "応力ファイルのインポート"
        '
        'mnuImportText
        '
        Me.mnuImportText.Name = "mnuImportText"
        Me.mnuImportText.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportText.Text = "テクスト形式(&T)..."
        '
        'mnuImportXml
        '
        Me.mnuImportXml.Name = "mnuImportXml"
        Me.mnuImportXml.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportXml.Text = "XML形式(&L)..."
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
        'mnuPrintData
        '
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrintData.Tag = "1"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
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
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(56, 20)
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mnuBeforeData
        '
        Me.mnuBeforeData.Image = CType(resources.GetObject("mnuBeforeData.Image"), System.Drawing.Image)
        Me.mnuBeforeData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Size = New System.Drawing.Size(212, 26)
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        '
        'mnuNextData
        '
        Me.mnuNextData.Image = CType(resources.GetObject("mnuNextData.Image"), System.Drawing.Image)
        Me.mnuNextData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        '
        'mnuNewData
        '
        Me.mnuNewData.Image = CType(resources.GetObject("mnuNewData.Image"), System.Drawing.Image)
        Me.mnuNewData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        '
        'mnuDuplicate
        '
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Size = New System.Drawing.Size(212, 26)
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        '
        'mnuCopyData
        '
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Size = New System.Drawing.Size(212, 26)
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        '
        'mnuDeleteData
        '
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Size = New System.Drawing.Size(212, 26)
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        '
        'mnuSortData
        '
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Size = New System.Drawing.Size(212, 26)
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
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
        'mnuPutData
        '
        Me.mnuPutData.Image = CType(resources.GetObject("mnuPutData.Image"), System.Drawing.Image)
        Me.mnuPutData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Size = New System.Drawing.Size(132, 26)
        Me.mnuPutData.Text = "確定(&P)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 27)
        Me.ToolStrip1.TabIndex = 6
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
        Me.lblThisData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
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
        Me.lblWarning.Location = New System.Drawing.Point(68, 408)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(212, 20)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(28, 408)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.LabelXdQA)
        Me.PanelResult.Controls.Add(Me.LabelXpw)
        Me.PanelResult.Controls.Add(Me.LabelMy)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.LabelQSR)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.LabelNSR2)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMS)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.Label21)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label38)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.LabelNS2)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.LabelNS1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label62)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Location = New System.Drawing.Point(16, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(272, 312)
        Me.PanelResult.TabIndex = 1
        '
        'LabelXdQA
        '
        Me.LabelXdQA.AutoSize = True
        Me.LabelXdQA.BackColor = System.Drawing.Color.Transparent
        Me.LabelXdQA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXdQA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelXdQA.Location = New System.Drawing.Point(80, 268)
        Me.LabelXdQA.Name = "LabelXdQA"
        Me.LabelXdQA.Size = New System.Drawing.Size(29, 14)
        Me.LabelXdQA.TabIndex = 129
        Me.LabelXdQA.Text = "dQa"
        '
        'LabelXpw
        '
        Me.LabelXpw.AutoSize = True
        Me.LabelXpw.BackColor = System.Drawing.Color.Transparent
        Me.LabelXpw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXpw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelXpw.Location = New System.Drawing.Point(80, 288)
        Me.LabelXpw.Name = "LabelXpw"
        Me.LabelXpw.Size = New System.Drawing.Size(28, 14)
        Me.LabelXpw.TabIndex = 130
        Me.LabelXpw.Text = "rpw"
        '
        'LabelMy
        '
        Me.LabelMy.AutoSize = True
        Me.LabelMy.BackColor = System.Drawing.Color.Transparent
        Me.LabelMy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMy.Location = New System.Drawing.Point(80, 244)
        Me.LabelMy.Name = "LabelMy"
        Me.LabelMy.Size = New System.Drawing.Size(22, 14)
        Me.LabelMy.TabIndex = 128
        Me.LabelMy.Text = "My"
        '
        'LabelPw
        '
        Me.LabelPw.AutoSize = True
        Me.LabelPw.BackColor = System.Drawing.Color.Transparent
        Me.LabelPw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPw.Location = New System.Drawing.Point(80, 224)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(24, 14)
        Me.LabelPw.TabIndex = 127
        Me.LabelPw.Text = "pw"
        '
        'LabelQSR
        '
        Me.LabelQSR.AutoSize = True
        Me.LabelQSR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR.Location = New System.Drawing.Point(80, 200)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(23, 14)
        Me.LabelQSR.TabIndex = 124
        Me.LabelQSR.Text = "QS"
        '
        'LabelQS
        '
        Me.LabelQS.AutoSize = True
        Me.LabelQS.BackColor = System.Drawing.Color.Transparent
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQS.Location = New System.Drawing.Point(80, 96)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(23, 14)
        Me.LabelQS.TabIndex = 126
        Me.LabelQS.Text = "QS"
        '
        'LabelQLR
        '
        Me.LabelQLR.AutoSize = True
        Me.LabelQLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR.Location = New System.Drawing.Point(80, 180)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelQLR.TabIndex = 123
        Me.LabelQLR.Text = "QL"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(116, 270)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 12)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "kN"
        '
        'LabelNSR2
        '
        Me.LabelNSR2.AutoSize = True
        Me.LabelNSR2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNSR2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNSR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNSR2.Location = New System.Drawing.Point(80, 160)
        Me.LabelNSR2.Name = "LabelNSR2"
        Me.LabelNSR2.Size = New System.Drawing.Size(35, 14)
        Me.LabelNSR2.TabIndex = 118
        Me.LabelNSR2.Text = "MS－"
        '
        'LabelMSR1
        '
        Me.LabelMSR1.AutoSize = True
        Me.LabelMSR1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR1.Location = New System.Drawing.Point(80, 140)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(35, 14)
        Me.LabelMSR1.TabIndex = 122
        Me.LabelMSR1.Text = "MS＋"
        '
        'LabelMS
        '
        Me.LabelMS.AutoSize = True
        Me.LabelMS.BackColor = System.Drawing.Color.Transparent
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMS.Location = New System.Drawing.Point(80, 76)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS.TabIndex = 125
        Me.LabelMS.Text = "MS"
        '
        'LabelMLR
        '
        Me.LabelMLR.AutoSize = True
        Me.LabelMLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMLR.Location = New System.Drawing.Point(80, 120)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelMLR.TabIndex = 121
        Me.LabelMLR.Text = "ML"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(116, 182)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 12)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "kN"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(116, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "kN"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(116, 38)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 12)
        Me.Label56.TabIndex = 54
        Me.Label56.Text = "kN"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(116, 290)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 54
        Me.Label38.Text = "%"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(116, 226)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 12)
        Me.Label37.TabIndex = 54
        Me.Label37.Text = "%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(116, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 12)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "kN･m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(116, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "kN･m"
        '
        'LabelNS2
        '
        Me.LabelNS2.AutoSize = True
        Me.LabelNS2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNS2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNS2.Location = New System.Drawing.Point(80, 56)
        Me.LabelNS2.Name = "LabelNS2"
        Me.LabelNS2.Size = New System.Drawing.Size(34, 14)
        Me.LabelNS2.TabIndex = 120
        Me.LabelNS2.Text = "NS－"
        Me.LabelNS2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(116, 246)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(33, 12)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "kN･m"
        '
        'LabelNS1
        '
        Me.LabelNS1.AutoSize = True
        Me.LabelNS1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNS1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNS1.Location = New System.Drawing.Point(80, 36)
        Me.LabelNS1.Name = "LabelNS1"
        Me.LabelNS1.Size = New System.Drawing.Size(34, 14)
        Me.LabelNS1.TabIndex = 119
        Me.LabelNS1.Text = "NS＋"
        Me.LabelNS1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(156, 32)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(12, 268)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 74
        Me.Label35.Text = "X 形配筋"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(12, 224)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 14)
        Me.Label62.TabIndex = 74
        Me.Label62.Text = "その他"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(12, 120)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 14)
        Me.Label28.TabIndex = 74
        Me.Label28.Text = "検定比"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(12, 36)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 14)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "短期応力"
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(212, 284)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(48, 16)
        Me.lblResf25.TabIndex = 58
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(156, 284)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(48, 16)
        Me.lblResf24.TabIndex = 57
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(212, 264)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(48, 16)
        Me.lblResf23.TabIndex = 56
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(156, 264)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(48, 16)
        Me.lblResf22.TabIndex = 55
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(212, 240)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 16)
        Me.lblResf21.TabIndex = 54
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(156, 240)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 53
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(212, 220)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 52
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(156, 220)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 51
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(212, 196)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 50
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(156, 196)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 49
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(212, 176)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 48
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos2
        '
        Me.LabelPos2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos2.Location = New System.Drawing.Point(212, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(48, 16)
        Me.LabelPos2.TabIndex = 46
        Me.LabelPos2.Text = "Y方向"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPos1
        '
        Me.LabelPos1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos1.Location = New System.Drawing.Point(156, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(48, 16)
        Me.LabelPos1.TabIndex = 46
        Me.LabelPos1.Text = "X方向"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(156, 176)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 47
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(212, 156)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 46
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(156, 156)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 45
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(212, 136)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 24
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(156, 136)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 23
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(212, 116)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(48, 16)
        Me.lblResf9.TabIndex = 22
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(156, 116)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 21
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(212, 92)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 20
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(156, 92)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(212, 72)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(156, 72)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(212, 52)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(156, 52)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(48, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(212, 32)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Controls.Add(Me.TabPageInp3)
        Me.TabControl1.Location = New System.Drawing.Point(296, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(428, 540)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.Label72)
        Me.TabPageInp1.Controls.Add(Me.Label71)
        Me.TabPageInp1.Controls.Add(Me.Label33)
        Me.TabPageInp1.Controls.Add(Me.Label73)
        Me.TabPageInp1.Controls.Add(Me.Label30)
        Me.TabPageInp1.Controls.Add(Me.txtKaburi)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.Label32)
        Me.TabPageInp1.Controls.Add(Me.LinkHiBar)
        Me.TabPageInp1.Controls.Add(Me.txtDati5)
        Me.TabPageInp1.Controls.Add(Me.cboYqs)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.txtDati2)
        Me.TabPageInp1.Controls.Add(Me.Label77)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.cboXqs)
        Me.TabPageInp1.Controls.Add(Me.Label41)
        Me.TabPageInp1.Controls.Add(Me.txtDati1)
        Me.TabPageInp1.Controls.Add(Me.lblDatf20)
        Me.TabPageInp1.Controls.Add(Me.chkGamma)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.chkHoko1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.chkHoko0)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.Label2)
        Me.TabPageInp1.Controls.Add(Me.Label34)
        Me.TabPageInp1.Controls.Add(Me.txtDatf0)
        Me.TabPageInp1.Controls.Add(Me.txtFc)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp1.Controls.Add(Me.Label63)
        Me.TabPageInp1.Controls.Add(Me.txtDatf1)
        Me.TabPageInp1.Controls.Add(Me.Label70)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.Panel4)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.Label53)
        Me.TabPageInp1.Controls.Add(Me.txtDatf5)
        Me.TabPageInp1.Controls.Add(Me.Label40)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.Label76)
        Me.TabPageInp1.Controls.Add(Me.Label64)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label78)
        Me.TabPageInp1.Controls.Add(Me.Label75)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf3)
        Me.TabPageInp1.Controls.Add(Me.txtDatf4)
        Me.TabPageInp1.Controls.Add(Me.lblDatf2)
        Me.TabPageInp1.Controls.Add(Me.lblDatf3)
        Me.TabPageInp1.Controls.Add(Me.Label26)
        Me.TabPageInp1.Controls.Add(Me.txtDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf7)
        Me.TabPageInp1.Controls.Add(Me.txtDatf8)
        Me.TabPageInp1.Controls.Add(Me.txtDatf9)
        Me.TabPageInp1.Controls.Add(Me.lblDatf4)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.cboBar1)
        Me.TabPageInp1.Controls.Add(Me.lblDatf6)
        Me.TabPageInp1.Controls.Add(Me.lblDatf7)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.txtDati3)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.cboBar2)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.lblDatf21)
        Me.TabPageInp1.Controls.Add(Me.txtDatf16)
        Me.TabPageInp1.Controls.Add(Me.txtDatf17)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf15)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.txtDatf18)
        Me.TabPageInp1.Controls.Add(Me.txtDatf19)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(420, 515)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "基本入力"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(256, 256)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(143, 12)
        Me.Label72.TabIndex = 58
        Me.Label72.Text = "詳細は「その他の設定」による"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(124, 340)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(109, 12)
        Me.Label71.TabIndex = 62
        Me.Label71.Text = "円形の場合は全本数"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(196, 492)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(79, 12)
        Me.Label33.TabIndex = 86
        Me.Label33.Text = "鉄筋のかぶり厚"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Gray
        Me.Label73.Location = New System.Drawing.Point(256, 240)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(121, 12)
        Me.Label73.TabIndex = 57
        Me.Label73.Text = "直接入力以外の場合の"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(252, 213)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 13)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "Y方向"
        '
        'txtKaburi
        '
        Me.txtKaburi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaburi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaburi.Location = New System.Drawing.Point(280, 488)
        Me.txtKaburi.Name = "txtKaburi"
        Me.txtKaburi.Size = New System.Drawing.Size(44, 22)
        Me.txtKaburi.TabIndex = 87
        Me.txtKaburi.Text = "Kaburi"
        Me.txtKaburi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(432, 388)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 16)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "-"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(252, 185)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 13)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "X方向"
        '
        'LinkHiBar
        '
        Me.LinkHiBar.AutoSize = True
        Me.LinkHiBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHiBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkHiBar.Location = New System.Drawing.Point(92, 440)
        Me.LinkHiBar.Name = "LinkHiBar"
        Me.LinkHiBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkHiBar.TabIndex = 79
        Me.LinkHiBar.TabStop = True
        Me.LinkHiBar.Text = "高強度筋の詳細"
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(352, 408)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(48, 22)
        Me.txtDati5.TabIndex = 78
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'cboYqs
        '
        Me.cboYqs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYqs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYqs.Items.AddRange(New Object() {"直接入力", "メカニズム時", "n・QE", "損傷制御式"})
        Me.cboYqs.Location = New System.Drawing.Point(296, 208)
        Me.cboYqs.Name = "cboYqs"
        Me.cboYqs.Size = New System.Drawing.Size(88, 21)
        Me.cboYqs.TabIndex = 56
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(292, 408)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(44, 22)
        Me.txtDati4.TabIndex = 76
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(160, 388)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "mm"
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(192, 408)
        Me.txtDati2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(48, 22)
        Me.txtDati2.TabIndex = 74
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(340, 412)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(8, 16)
        Me.Label77.TabIndex = 77
        Me.Label77.Text = "-"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(180, 412)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "-"
        '
        'cboXqs
        '
        Me.cboXqs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboXqs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboXqs.Items.AddRange(New Object() {"直接入力", "メカニズム時", "n・QE", "損傷制御式"})
        Me.cboXqs.Location = New System.Drawing.Point(296, 180)
        Me.cboXqs.Name = "cboXqs"
        Me.cboXqs.Size = New System.Drawing.Size(88, 21)
        Me.cboXqs.TabIndex = 54
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(328, 492)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 12)
        Me.Label41.TabIndex = 88
        Me.Label41.Text = "mm"
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(132, 408)
        Me.txtDati1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(44, 22)
        Me.txtDati1.TabIndex = 72
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblDatf20
        '
        Me.lblDatf20.AutoSize = True
        Me.lblDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf20.Location = New System.Drawing.Point(44, 256)
        Me.lblDatf20.Name = "lblDatf20"
        Me.lblDatf20.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf20.TabIndex = 18
        Me.lblDatf20.Text = "QE"
        '
        'chkGamma
        '
        Me.chkGamma.AutoSize = True
        Me.chkGamma.Location = New System.Drawing.Point(280, 464)
        Me.chkGamma.Name = "chkGamma"
        Me.chkGamma.Size = New System.Drawing.Size(98, 16)
        Me.chkGamma.TabIndex = 84
        Me.chkGamma.Text = "軽量コンクリート"
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(108, 280)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf14.TabIndex = 31
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(92, 388)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 12)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "本数 - 間隔"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(168, 224)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf13.TabIndex = 40
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkHoko1
        '
        Me.chkHoko1.AutoSize = True
        Me.chkHoko1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHoko1.Location = New System.Drawing.Point(324, 128)
        Me.chkHoko1.Name = "chkHoko1"
        Me.chkHoko1.Size = New System.Drawing.Size(56, 17)
        Me.chkHoko1.TabIndex = 51
        Me.chkHoko1.Text = "Y方向"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(108, 224)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf12.TabIndex = 29
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(168, 196)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf11.TabIndex = 39
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkHoko0
        '
        Me.chkHoko0.AutoSize = True
        Me.chkHoko0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHoko0.Location = New System.Drawing.Point(260, 128)
        Me.chkHoko0.Name = "chkHoko0"
        Me.chkHoko0.Size = New System.Drawing.Size(56, 17)
        Me.chkHoko0.TabIndex = 50
        Me.chkHoko0.Text = "X方向"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(108, 196)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf10.TabIndex = 28
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "断面"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(248, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 12)
        Me.Label34.TabIndex = 49
        Me.Label34.Text = "有効な部位"
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(108, 60)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf0.TabIndex = 23
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(176, 460)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 82
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(48, 64)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf0.TabIndex = 3
        Me.lblDatf0.Text = "B"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(248, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "断面形状"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(92, 492)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 85
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(248, 156)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(153, 13)
        Me.Label63.TabIndex = 52
        Me.Label63.Text = "短期設計せん断力 QS の設定"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(108, 86)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf1.TabIndex = 24
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(248, 43)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(57, 12)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "入力制御"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 464)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 12)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "使用材料"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.radShape1)
        Me.Panel4.Controls.Add(Me.radShape0)
        Me.Panel4.Location = New System.Drawing.Point(252, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(128, 24)
        Me.Panel4.TabIndex = 48
        '
        'radShape1
        '
        Me.radShape1.AutoSize = True
        Me.radShape1.Location = New System.Drawing.Point(72, 4)
        Me.radShape1.Name = "radShape1"
        Me.radShape1.Size = New System.Drawing.Size(47, 16)
        Me.radShape1.TabIndex = 1
        Me.radShape1.TabStop = True
        Me.radShape1.Text = "円形"
        Me.radShape1.UseVisualStyleBackColor = True
        '
        'radShape0
        '
        Me.radShape0.AutoSize = True
        Me.radShape0.Location = New System.Drawing.Point(8, 4)
        Me.radShape0.Name = "radShape0"
        Me.radShape0.Size = New System.Drawing.Size(59, 16)
        Me.radShape0.TabIndex = 0
        Me.radShape0.TabStop = True
        Me.radShape0.Text = "長方形"
        Me.radShape0.UseVisualStyleBackColor = True
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(48, 90)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf1.TabIndex = 5
        Me.lblDatf1.Text = "D"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(92, 464)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(73, 14)
        Me.Label53.TabIndex = 81
        Me.Label53.Text = "コンクリート Fc"
        '
        'txtDatf5
        '
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(168, 112)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf5.TabIndex = 36
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(224, 464)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 12)
        Me.Label40.TabIndex = 83
        Me.Label40.Text = "N/mm2"
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(44, 284)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf5.TabIndex = 20
        Me.lblDatf5.Text = "QS"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(92, 364)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(37, 13)
        Me.Label76.TabIndex = 63
        Me.Label76.Text = "X方向"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(92, 412)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 13)
        Me.Label64.TabIndex = 71
        Me.Label64.Text = "X方向"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(120, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "X方向"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(192, 364)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(37, 13)
        Me.Label78.TabIndex = 65
        Me.Label78.Text = "Y方向"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(252, 412)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(37, 13)
        Me.Label75.TabIndex = 75
        Me.Label75.Text = "Y方向"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Y方向"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(168, 60)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf2.TabIndex = 34
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(168, 86)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf3.TabIndex = 35
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(108, 112)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf4.TabIndex = 25
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(44, 172)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf2.TabIndex = 12
        Me.lblDatf2.Text = "ML"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(44, 200)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf3.TabIndex = 14
        Me.lblDatf3.Text = "ME"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 116)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "応力"
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(108, 140)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf6.TabIndex = 26
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(168, 140)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf7.TabIndex = 37
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf8
        '
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(108, 168)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf8.TabIndex = 27
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf9
        '
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(168, 168)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf9.TabIndex = 38
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(44, 228)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf4.TabIndex = 16
        Me.lblDatf4.Text = "QL"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 340)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "主筋"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(12, 360)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(64, 22)
        Me.cboBar1.TabIndex = 60
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf6.Location = New System.Drawing.Point(44, 116)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(21, 14)
        Me.lblDatf6.TabIndex = 8
        Me.lblDatf6.Text = "NL"
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf7.Location = New System.Drawing.Point(44, 144)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf7.TabIndex = 10
        Me.lblDatf7.Text = "NE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(68, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "kN"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(68, 258)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "kN"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(132, 360)
        Me.txtDati0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(44, 22)
        Me.txtDati0.TabIndex = 64
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(232, 360)
        Me.txtDati3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(44, 22)
        Me.txtDati3.TabIndex = 66
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 388)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 14)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "HOOP"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(12, 408)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(64, 22)
        Me.cboBar2.TabIndex = 68
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(64, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "mm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(68, 286)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(68, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "kN･m"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(64, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(68, 230)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "kN"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(68, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "kN･m"
        '
        'lblDatf21
        '
        Me.lblDatf21.AutoSize = True
        Me.lblDatf21.Location = New System.Drawing.Point(12, 312)
        Me.lblDatf21.Name = "lblDatf21"
        Me.lblDatf21.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf21.TabIndex = 44
        Me.lblDatf21.Text = "計算位置"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(108, 252)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf16.TabIndex = 30
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(168, 252)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf17.TabIndex = 41
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(68, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "kN"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(168, 280)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf15.TabIndex = 42
        Me.txtDatf15.Text = "Datf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(92, 340)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "本数"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(68, 312)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 12)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "m"
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(108, 308)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf18.TabIndex = 32
        Me.txtDatf18.Text = "Datf18"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(168, 308)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf19.TabIndex = 43
        Me.txtDatf19.Text = "Datf19"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(52, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(332, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "表題"
        '
        'TabPageInp2
        '
        Me.TabPageInp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp2.Controls.Add(Me.chkSnow)
        Me.TabPageInp2.Controls.Add(Me.cboQs3)
        Me.TabPageInp2.Controls.Add(Me.cboQs2)
        Me.TabPageInp2.Controls.Add(Me.Label44)
        Me.TabPageInp2.Controls.Add(Me.txtQs11)
        Me.TabPageInp2.Controls.Add(Me.txtQs10)
        Me.TabPageInp2.Controls.Add(Me.txtQs9)
        Me.TabPageInp2.Controls.Add(Me.txtQs8)
        Me.TabPageInp2.Controls.Add(Me.txtQs7)
        Me.TabPageInp2.Controls.Add(Me.txtQs6)
        Me.TabPageInp2.Controls.Add(Me.txtQs5)
        Me.TabPageInp2.Controls.Add(Me.lblQs5)
        Me.TabPageInp2.Controls.Add(Me.Label45)
        Me.TabPageInp2.Controls.Add(Me.lblQs3)
        Me.TabPageInp2.Controls.Add(Me.cboQs1)
        Me.TabPageInp2.Controls.Add(Me.cboQs0)
        Me.TabPageInp2.Controls.Add(Me.lblQs0)
        Me.TabPageInp2.Controls.Add(Me.lblQs1)
        Me.TabPageInp2.Controls.Add(Me.txtQs0)
        Me.TabPageInp2.Controls.Add(Me.txtQs1)
        Me.TabPageInp2.Controls.Add(Me.txtQs2)
        Me.TabPageInp2.Controls.Add(Me.txtQs3)
        Me.TabPageInp2.Controls.Add(Me.txtQs4)
        Me.TabPageInp2.Controls.Add(Me.Label46)
        Me.TabPageInp2.Controls.Add(Me.Label47)
        Me.TabPageInp2.Controls.Add(Me.lblOpt3)
        Me.TabPageInp2.Controls.Add(Me.lblDt1)
        Me.TabPageInp2.Controls.Add(Me.Label48)
        Me.TabPageInp2.Controls.Add(Me.Label50)
        Me.TabPageInp2.Controls.Add(Me.lblQs2)
        Me.TabPageInp2.Controls.Add(Me.Label43)
        Me.TabPageInp2.Controls.Add(Me.Label42)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(420, 515)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "その他の設定"
        Me.TabPageInp2.Visible = False
        '
        'chkSnow
        '
        Me.chkSnow.AutoSize = True
        Me.chkSnow.Location = New System.Drawing.Point(36, 312)
        Me.chkSnow.Name = "chkSnow"
        Me.chkSnow.Size = New System.Drawing.Size(199, 16)
        Me.chkSnow.TabIndex = 31
        Me.chkSnow.Text = "つねに短期の許容応力度を使用する"
        '
        'cboQs3
        '
        Me.cboQs3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQs3.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboQs3.Location = New System.Drawing.Point(248, 112)
        Me.cboQs3.Name = "cboQs3"
        Me.cboQs3.Size = New System.Drawing.Size(68, 20)
        Me.cboQs3.TabIndex = 24
        '
        'cboQs2
        '
        Me.cboQs2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQs2.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboQs2.Location = New System.Drawing.Point(248, 56)
        Me.cboQs2.Name = "cboQs2"
        Me.cboQs2.Size = New System.Drawing.Size(68, 20)
        Me.cboQs2.TabIndex = 22
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(128, 172)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(14, 12)
        Me.Label44.TabIndex = 11
        Me.Label44.Text = "m"
        '
        'txtQs11
        '
        Me.txtQs11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs11.Location = New System.Drawing.Point(248, 252)
        Me.txtQs11.Name = "txtQs11"
        Me.txtQs11.Size = New System.Drawing.Size(68, 22)
        Me.txtQs11.TabIndex = 29
        Me.txtQs11.Text = "Qs11"
        Me.txtQs11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs10
        '
        Me.txtQs10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs10.Location = New System.Drawing.Point(168, 252)
        Me.txtQs10.Name = "txtQs10"
        Me.txtQs10.Size = New System.Drawing.Size(68, 22)
        Me.txtQs10.TabIndex = 20
        Me.txtQs10.Text = "Qs10"
        Me.txtQs10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs9
        '
        Me.txtQs9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs9.Location = New System.Drawing.Point(248, 224)
        Me.txtQs9.Name = "txtQs9"
        Me.txtQs9.Size = New System.Drawing.Size(68, 22)
        Me.txtQs9.TabIndex = 28
        Me.txtQs9.Text = "Qs9"
        Me.txtQs9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs8
        '
        Me.txtQs8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs8.Location = New System.Drawing.Point(248, 196)
        Me.txtQs8.Name = "txtQs8"
        Me.txtQs8.Size = New System.Drawing.Size(68, 22)
        Me.txtQs8.TabIndex = 27
        Me.txtQs8.Text = "Qs8"
        Me.txtQs8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs7
        '
        Me.txtQs7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs7.Location = New System.Drawing.Point(248, 168)
        Me.txtQs7.Name = "txtQs7"
        Me.txtQs7.Size = New System.Drawing.Size(68, 22)
        Me.txtQs7.TabIndex = 26
        Me.txtQs7.Text = "Qs7"
        Me.txtQs7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs6
        '
        Me.txtQs6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs6.Location = New System.Drawing.Point(248, 140)
        Me.txtQs6.Name = "txtQs6"
        Me.txtQs6.Size = New System.Drawing.Size(68, 22)
        Me.txtQs6.TabIndex = 25
        Me.txtQs6.Text = "Qs6"
        Me.txtQs6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs5
        '
        Me.txtQs5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs5.Location = New System.Drawing.Point(248, 84)
        Me.txtQs5.Name = "txtQs5"
        Me.txtQs5.Size = New System.Drawing.Size(68, 22)
        Me.txtQs5.TabIndex = 23
        Me.txtQs5.Text = "Qs5"
        Me.txtQs5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQs5
        '
        Me.lblQs5.AutoSize = True
        Me.lblQs5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs5.Location = New System.Drawing.Point(64, 256)
        Me.lblQs5.Name = "lblQs5"
        Me.lblQs5.Size = New System.Drawing.Size(70, 13)
        Me.lblQs5.TabIndex = 8
        Me.lblQs5.Text = "QE の割増率"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(64, 228)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 12)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "軸力の割増率"
        '
        'lblQs3
        '
        Me.lblQs3.AutoSize = True
        Me.lblQs3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs3.Location = New System.Drawing.Point(64, 200)
        Me.lblQs3.Name = "lblQs3"
        Me.lblQs3.Size = New System.Drawing.Size(70, 13)
        Me.lblQs3.TabIndex = 6
        Me.lblQs3.Text = "QS の割増率"
        '
        'cboQs1
        '
        Me.cboQs1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQs1.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboQs1.Location = New System.Drawing.Point(168, 112)
        Me.cboQs1.Name = "cboQs1"
        Me.cboQs1.Size = New System.Drawing.Size(68, 20)
        Me.cboQs1.TabIndex = 15
        '
        'cboQs0
        '
        Me.cboQs0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQs0.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboQs0.Location = New System.Drawing.Point(168, 56)
        Me.cboQs0.Name = "cboQs0"
        Me.cboQs0.Size = New System.Drawing.Size(68, 20)
        Me.cboQs0.TabIndex = 13
        '
        'lblQs0
        '
        Me.lblQs0.AutoSize = True
        Me.lblQs0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs0.Location = New System.Drawing.Point(32, 88)
        Me.lblQs0.Name = "lblQs0"
        Me.lblQs0.Size = New System.Drawing.Size(89, 13)
        Me.lblQs0.TabIndex = 2
        Me.lblQs0.Text = "柱頭の梁の Σ My"
        '
        'lblQs1
        '
        Me.lblQs1.AutoSize = True
        Me.lblQs1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs1.Location = New System.Drawing.Point(32, 144)
        Me.lblQs1.Name = "lblQs1"
        Me.lblQs1.Size = New System.Drawing.Size(89, 13)
        Me.lblQs1.TabIndex = 4
        Me.lblQs1.Text = "柱脚の梁の Σ My"
        '
        'txtQs0
        '
        Me.txtQs0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs0.Location = New System.Drawing.Point(168, 84)
        Me.txtQs0.Name = "txtQs0"
        Me.txtQs0.Size = New System.Drawing.Size(68, 22)
        Me.txtQs0.TabIndex = 14
        Me.txtQs0.Text = "Qs0"
        Me.txtQs0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs1
        '
        Me.txtQs1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs1.Location = New System.Drawing.Point(168, 140)
        Me.txtQs1.Name = "txtQs1"
        Me.txtQs1.Size = New System.Drawing.Size(68, 22)
        Me.txtQs1.TabIndex = 16
        Me.txtQs1.Text = "Qs1"
        Me.txtQs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs2
        '
        Me.txtQs2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs2.Location = New System.Drawing.Point(168, 168)
        Me.txtQs2.Name = "txtQs2"
        Me.txtQs2.Size = New System.Drawing.Size(68, 22)
        Me.txtQs2.TabIndex = 17
        Me.txtQs2.Text = "Qs2"
        Me.txtQs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs3
        '
        Me.txtQs3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs3.Location = New System.Drawing.Point(168, 196)
        Me.txtQs3.Name = "txtQs3"
        Me.txtQs3.Size = New System.Drawing.Size(68, 22)
        Me.txtQs3.TabIndex = 18
        Me.txtQs3.Text = "Qs3"
        Me.txtQs3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs4
        '
        Me.txtQs4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs4.Location = New System.Drawing.Point(168, 224)
        Me.txtQs4.Name = "txtQs4"
        Me.txtQs4.Size = New System.Drawing.Size(68, 22)
        Me.txtQs4.TabIndex = 19
        Me.txtQs4.Text = "Qs4"
        Me.txtQs4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(180, 36)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 13)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "X方向"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(260, 36)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 13)
        Me.Label47.TabIndex = 21
        Me.Label47.Text = "Y方向"
        '
        'lblOpt3
        '
        Me.lblOpt3.AutoSize = True
        Me.lblOpt3.Location = New System.Drawing.Point(32, 60)
        Me.lblOpt3.Name = "lblOpt3"
        Me.lblOpt3.Size = New System.Drawing.Size(87, 12)
        Me.lblOpt3.TabIndex = 1
        Me.lblOpt3.Text = "柱頭の降伏条件"
        '
        'lblDt1
        '
        Me.lblDt1.AutoSize = True
        Me.lblDt1.Location = New System.Drawing.Point(32, 116)
        Me.lblDt1.Name = "lblDt1"
        Me.lblDt1.Size = New System.Drawing.Size(87, 12)
        Me.lblDt1.TabIndex = 3
        Me.lblDt1.Text = "柱脚の降伏条件"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(128, 92)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(33, 12)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "kN･m"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(128, 144)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, 12)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "kN･m"
        '
        'lblQs2
        '
        Me.lblQs2.AutoSize = True
        Me.lblQs2.Location = New System.Drawing.Point(64, 172)
        Me.lblQs2.Name = "lblQs2"
        Me.lblQs2.Size = New System.Drawing.Size(55, 12)
        Me.lblQs2.TabIndex = 5
        Me.lblQs2.Text = "内のり高さ"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(16, 288)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(94, 12)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "許容応力度の値"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(191, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "短期設計せん断力 QS の計算条件"
        '
        'TabPageInp3
        '
        Me.TabPageInp3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp3.Controls.Add(Me.Label51)
        Me.TabPageInp3.Controls.Add(Me.Label52)
        Me.TabPageInp3.Controls.Add(Me.Label54)
        Me.TabPageInp3.Controls.Add(Me.txtXf5)
        Me.TabPageInp3.Controls.Add(Me.txtXf4)
        Me.TabPageInp3.Controls.Add(Me.txtXf3)
        Me.TabPageInp3.Controls.Add(Me.txtXf2)
        Me.TabPageInp3.Controls.Add(Me.Label69)
        Me.TabPageInp3.Controls.Add(Me.Label68)
        Me.TabPageInp3.Controls.Add(Me.Label55)
        Me.TabPageInp3.Controls.Add(Me.txtXi1)
        Me.TabPageInp3.Controls.Add(Me.Label57)
        Me.TabPageInp3.Controls.Add(Me.Label58)
        Me.TabPageInp3.Controls.Add(Me.Label59)
        Me.TabPageInp3.Controls.Add(Me.Label60)
        Me.TabPageInp3.Controls.Add(Me.txtXf1)
        Me.TabPageInp3.Controls.Add(Me.txtXf0)
        Me.TabPageInp3.Controls.Add(Me.Label61)
        Me.TabPageInp3.Controls.Add(Me.Label65)
        Me.TabPageInp3.Controls.Add(Me.Label66)
        Me.TabPageInp3.Controls.Add(Me.txtXi0)
        Me.TabPageInp3.Controls.Add(Me.Label67)
        Me.TabPageInp3.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp3.Name = "TabPageInp3"
        Me.TabPageInp3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInp3.Size = New System.Drawing.Size(420, 515)
        Me.TabPageInp3.TabIndex = 2
        Me.TabPageInp3.Text = "X 形配筋"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(52, 188)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(154, 13)
        Me.Label51.TabIndex = 21
        Me.Label51.Text = "「反曲点高比」の値は無視する"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(20, 172)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(306, 13)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "（注2） 短期設計せん断力をメカニズム時からもとめている場合は"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(16, 120)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "反曲点高比"
        '
        'txtXf5
        '
        Me.txtXf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf5.Location = New System.Drawing.Point(192, 116)
        Me.txtXf5.Name = "txtXf5"
        Me.txtXf5.Size = New System.Drawing.Size(52, 22)
        Me.txtXf5.TabIndex = 18
        Me.txtXf5.Text = "Xf5"
        Me.txtXf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXf4
        '
        Me.txtXf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf4.Location = New System.Drawing.Point(128, 116)
        Me.txtXf4.Name = "txtXf4"
        Me.txtXf4.Size = New System.Drawing.Size(52, 22)
        Me.txtXf4.TabIndex = 13
        Me.txtXf4.Text = "Xf4"
        Me.txtXf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXf3
        '
        Me.txtXf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf3.Location = New System.Drawing.Point(192, 88)
        Me.txtXf3.Name = "txtXf3"
        Me.txtXf3.Size = New System.Drawing.Size(52, 22)
        Me.txtXf3.TabIndex = 17
        Me.txtXf3.Text = "Xf3"
        Me.txtXf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXf2
        '
        Me.txtXf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf2.Location = New System.Drawing.Point(128, 88)
        Me.txtXf2.Name = "txtXf2"
        Me.txtXf2.Size = New System.Drawing.Size(52, 22)
        Me.txtXf2.TabIndex = 12
        Me.txtXf2.Text = "Xf2"
        Me.txtXf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(252, 120)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(39, 13)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "( 注2 )"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(252, 92)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(39, 13)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "( 注1 )"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(252, 64)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 12)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "梁面-梁面"
        '
        'txtXi1
        '
        Me.txtXi1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXi1.Location = New System.Drawing.Point(192, 32)
        Me.txtXi1.Name = "txtXi1"
        Me.txtXi1.Size = New System.Drawing.Size(52, 22)
        Me.txtXi1.TabIndex = 15
        Me.txtXi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(20, 152)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(248, 13)
        Me.Label57.TabIndex = 19
        Me.Label57.Text = "（注1） X 形筋の垂直投影長さ = 内のり高さ + 2 dt"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(100, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 12)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "mm"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(100, 64)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 12)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "m"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(16, 92)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 13)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "梁の dt"
        '
        'txtXf1
        '
        Me.txtXf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf1.Location = New System.Drawing.Point(192, 60)
        Me.txtXf1.Name = "txtXf1"
        Me.txtXf1.Size = New System.Drawing.Size(52, 22)
        Me.txtXf1.TabIndex = 16
        Me.txtXf1.Text = "Xf1"
        Me.txtXf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXf0
        '
        Me.txtXf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf0.Location = New System.Drawing.Point(128, 60)
        Me.txtXf0.Name = "txtXf0"
        Me.txtXf0.Size = New System.Drawing.Size(52, 22)
        Me.txtXf0.TabIndex = 11
        Me.txtXf0.Text = "Xf0"
        Me.txtXf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 64)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "柱の内のり長さ"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(200, 12)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(37, 13)
        Me.Label65.TabIndex = 14
        Me.Label65.Text = "Y方向"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(136, 12)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(37, 13)
        Me.Label66.TabIndex = 9
        Me.Label66.Text = "X方向"
        '
        'txtXi0
        '
        Me.txtXi0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXi0.Location = New System.Drawing.Point(128, 32)
        Me.txtXi0.Name = "txtXi0"
        Me.txtXi0.Size = New System.Drawing.Size(52, 22)
        Me.txtXi0.TabIndex = 10
        Me.txtXi0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(16, 36)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(74, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "X 形筋の本数"
        '
        'LinkCalcBar
        '
        Me.LinkCalcBar.AutoSize = True
        Me.LinkCalcBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCalcBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCalcBar.Location = New System.Drawing.Point(192, 440)
        Me.LinkCalcBar.Name = "LinkCalcBar"
        Me.LinkCalcBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkCalcBar.TabIndex = 4
        Me.LinkCalcBar.TabStop = True
        Me.LinkCalcBar.Text = "必要配筋の算定"
        '
        'LinkShowBar
        '
        Me.LinkShowBar.AutoSize = True
        Me.LinkShowBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowBar.Location = New System.Drawing.Point(168, 464)
        Me.LinkShowBar.Name = "LinkShowBar"
        Me.LinkShowBar.Size = New System.Drawing.Size(111, 12)
        Me.LinkShowBar.TabIndex = 5
        Me.LinkShowBar.TabStop = True
        Me.LinkShowBar.Text = "必要配筋の一覧表示"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(28, 64)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(57, 12)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "計算結果"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 604)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.LinkShowBar)
        Me.Controls.Add(Me.LinkCalcBar)
        Me.Controls.Add(Me.TabControl1)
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
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.TabPageInp3.ResumeLayout(False)
        Me.TabPageInp3.PerformLayout()
        CType(Me.txtXi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXi0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
