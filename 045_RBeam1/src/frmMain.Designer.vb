Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportText = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportXML = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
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
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.LabelMy = New System.Windows.Forms.Label
        Me.LabelMcr = New System.Windows.Forms.Label
        Me.LabelPw = New System.Windows.Forms.Label
        Me.LabelQSR = New System.Windows.Forms.Label
        Me.LabelQLR = New System.Windows.Forms.Label
        Me.LabelMSR1 = New System.Windows.Forms.Label
        Me.LabelMLR = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.LabelMS = New System.Windows.Forms.Label
        Me.LabelMSR2 = New System.Windows.Forms.Label
        Me.LabelXdQA = New System.Windows.Forms.Label
        Me.LabelXpw = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf27 = New System.Windows.Forms.Label
        Me.lblResf28 = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.lblResf31 = New System.Windows.Forms.Label
        Me.lblResf29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblResf26 = New System.Windows.Forms.Label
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
        Me.LabelPos3 = New System.Windows.Forms.Label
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
        Me.LinkHiBar = New System.Windows.Forms.LinkLabel
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtKaburi = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.chkGamma = New System.Windows.Forms.CheckBox
        Me.chkTanbu2 = New System.Windows.Forms.CheckBox
        Me.chkTanbu1 = New System.Windows.Forms.CheckBox
        Me.chkTanbu0 = New System.Windows.Forms.CheckBox
        Me.chkTanki = New System.Windows.Forms.CheckBox
        Me.chkHunch = New System.Windows.Forms.CheckBox
        Me.txtDummy6 = New System.Windows.Forms.TextBox
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.txtDummy5 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtDummy4 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDummy3 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel
        Me.txtDummy2 = New System.Windows.Forms.TextBox
        Me.txtDummy1 = New System.Windows.Forms.TextBox
        Me.txtDati12 = New System.Windows.Forms.NumericUpDown
        Me.txtDati13 = New System.Windows.Forms.NumericUpDown
        Me.txtDati14 = New System.Windows.Forms.NumericUpDown
        Me.txtDati15 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDati16 = New System.Windows.Forms.NumericUpDown
        Me.txtDati17 = New System.Windows.Forms.NumericUpDown
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.cboTanbu1 = New System.Windows.Forms.ComboBox
        Me.cboTanbu0 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDatf0 = New System.Windows.Forms.TextBox
        Me.lblDatf0 = New System.Windows.Forms.Label
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.lblDatf1 = New System.Windows.Forms.Label
        Me.txtDatf5 = New System.Windows.Forms.TextBox
        Me.lblDatf5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.txtDati8 = New System.Windows.Forms.NumericUpDown
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.txtDati10 = New System.Windows.Forms.NumericUpDown
        Me.txtDati11 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblDatf6 = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPageInp2 = New System.Windows.Forms.TabPage
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtSt1 = New System.Windows.Forms.TextBox
        Me.txtSt0 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.chkQAL = New System.Windows.Forms.CheckBox
        Me.chkChuo = New System.Windows.Forms.CheckBox
        Me.chkSnow = New System.Windows.Forms.CheckBox
        Me.chkDt = New System.Windows.Forms.CheckBox
        Me.lblDt0 = New System.Windows.Forms.Label
        Me.txtDt0 = New System.Windows.Forms.TextBox
        Me.lblDt1 = New System.Windows.Forms.Label
        Me.txtDt1 = New System.Windows.Forms.TextBox
        Me.txtDt2 = New System.Windows.Forms.TextBox
        Me.lblDt2 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.optQs3 = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.cboBar3 = New System.Windows.Forms.ComboBox
        Me.txtDati18 = New System.Windows.Forms.NumericUpDown
        Me.lblMy = New System.Windows.Forms.Label
        Me.txtQs1 = New System.Windows.Forms.TextBox
        Me.txtQs0 = New System.Windows.Forms.TextBox
        Me.optQs2 = New System.Windows.Forms.RadioButton
        Me.optQs1 = New System.Windows.Forms.RadioButton
        Me.optQs0 = New System.Windows.Forms.RadioButton
        Me.lblQs0 = New System.Windows.Forms.Label
        Me.lblQs1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.optFace1 = New System.Windows.Forms.RadioButton
        Me.optFace0 = New System.Windows.Forms.RadioButton
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabPageInp3 = New System.Windows.Forms.TabPage
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtXf1 = New System.Windows.Forms.TextBox
        Me.txtXf0 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.cboXpos = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtXi = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.LinkCalcBar = New System.Windows.Forms.LinkLabel
        Me.LinkShowBar = New System.Windows.Forms.LinkLabel
        Me.Label63 = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtDati18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPageInp3.SuspendLayout()
        CType(Me.txtXi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        'mnuFile
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuImport, Me.ToolStripMenuItem1, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(66, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        'mnuNew
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(219, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        'mnuOpen
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(219, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        'mnuName
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Size = New System.Drawing.Size(219, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        'mnuSave
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(219, 26)
        Me.mnuSave.Text = "上書き保存(&S)"
        'mnuNameOld
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Size = New System.Drawing.Size(219, 26)
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        'mnuImport
        Me.mnuImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportText, Me.mnuImportXML})
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(219, 26)
        Me.mnuImport.Text = "応力ファイルのインポート"
        'mnuImportText
        Me.mnuImportText.Name = "mnuImportText"
        Me.mnuImportText.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportText.Text = "テクスト形式(&T)..."
        'mnuImportXML
        Me.mnuImportXML.Name = "mnuImportXML"
        Me.mnuImportXML.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportXML.Text = "XML形式(&L)..."
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(216, 6)
        'mnuPrnStyle
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        'mnuPrint
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrint.Tag = "0"
        Me.mnuPrint.Text = "印刷(&P)..."
        'mnuPreview
        Me.mnuPreview.Image = CType(resources.GetObject("mnuPreview.Image"), System.Drawing.Image)
        Me.mnuPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Size = New System.Drawing.Size(219, 26)
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        'mnuPrintData
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrintData.Tag = "1"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        'mnuExit
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 26)
        Me.mnuExit.Text = "終了(&X)"
        'mnuEdit
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(56, 20)
        Me.mnuEdit.Text = "編集(&E)"
        'mnuBeforeData
        Me.mnuBeforeData.Image = CType(resources.GetObject("mnuBeforeData.Image"), System.Drawing.Image)
        Me.mnuBeforeData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Size = New System.Drawing.Size(212, 26)
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        'mnuNextData
        Me.mnuNextData.Image = CType(resources.GetObject("mnuNextData.Image"), System.Drawing.Image)
        Me.mnuNextData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        'mnuNewData
        Me.mnuNewData.Image = CType(resources.GetObject("mnuNewData.Image"), System.Drawing.Image)
        Me.mnuNewData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        'mnuDuplicate
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Size = New System.Drawing.Size(212, 26)
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        'mnuCopyData
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Size = New System.Drawing.Size(212, 26)
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        'mnuDeleteData
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Size = New System.Drawing.Size(212, 26)
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        'mnuSortData
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Size = New System.Drawing.Size(212, 26)
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        'mnuRun
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(57, 20)
        Me.mnuRun.Text = "実行(&R)"
        'mnuCalc
        Me.mnuCalc.Image = CType(resources.GetObject("mnuCalc.Image"), System.Drawing.Image)
        Me.mnuCalc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Size = New System.Drawing.Size(132, 26)
        Me.mnuCalc.Tag = ""
        Me.mnuCalc.Text = "計算(&C)"
        'mnuPutData
        Me.mnuPutData.Image = CType(resources.GetObject("mnuPutData.Image"), System.Drawing.Image)
        Me.mnuPutData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Size = New System.Drawing.Size(132, 26)
        Me.mnuPutData.Text = "確定(&P)"
        'ToolStrip1
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 27)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        'btnOpen
        Me.btnOpen.AutoSize = False
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(30, 24)
        Me.btnOpen.ToolTipText = "開く"
        'btnSave
        Me.btnSave.AutoSize = False
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 24)
        Me.btnSave.ToolTipText = "上書き保存"
        'btnPrint
        Me.btnPrint.AutoSize = False
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(30, 24)
        Me.btnPrint.ToolTipText = "印刷"
        'btnPreview
        Me.btnPreview.AutoSize = False
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(30, 24)
        Me.btnPreview.ToolTipText = "印刷プレビュー"
        'btnDuplicate
        Me.btnDuplicate.AutoSize = False
        Me.btnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Image)
        Me.btnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(30, 24)
        Me.btnDuplicate.ToolTipText = "直前のデータをコピー"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        'lblThisData
        Me.lblThisData.AutoSize = False
        Me.lblThisData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblThisData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblThisData.Name = "lblThisData"
        Me.lblThisData.Size = New System.Drawing.Size(66, 24)
        Me.lblThisData.Text = "このデータ"
        'cboTitle
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(220, 27)
        Me.cboTitle.ToolTipText = "現在表示しているデータ"
        'lblDataNum
        Me.lblDataNum.AutoSize = False
        Me.lblDataNum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblDataNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.Size = New System.Drawing.Size(72, 24)
        Me.lblDataNum.Text = "1 / 0"
        'btnBefore
        Me.btnBefore.AutoSize = False
        Me.btnBefore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBefore.Image = CType(resources.GetObject("btnBefore.Image"), System.Drawing.Image)
        Me.btnBefore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(30, 24)
        Me.btnBefore.ToolTipText = "前のデータ"
        'btnNext
        Me.btnNext.AutoSize = False
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 24)
        Me.btnNext.ToolTipText = "次のデータ"
        'btnNewData
        Me.btnNewData.AutoSize = False
        Me.btnNewData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewData.Image = CType(resources.GetObject("btnNewData.Image"), System.Drawing.Image)
        Me.btnNewData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Size = New System.Drawing.Size(30, 24)
        Me.btnNewData.ToolTipText = TITLE_NEW
        'btnPutData
        Me.btnPutData.Image = CType(resources.GetObject("btnPutData.Image"), System.Drawing.Image)
        Me.btnPutData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Size = New System.Drawing.Size(53, 24)
        Me.btnPutData.Text = "確定"
        'btnCalc
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(53, 24)
        Me.btnCalc.Text = "計算"
        'lblWarning
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(64, 400)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(248, 20)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 400)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        'PanelResult
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label38)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.LabelMy)
        Me.PanelResult.Controls.Add(Me.LabelMcr)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.LabelQSR)
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelMS)
        Me.PanelResult.Controls.Add(Me.LabelMSR2)
        Me.PanelResult.Controls.Add(Me.LabelXdQA)
        Me.PanelResult.Controls.Add(Me.LabelXpw)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label62)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.lblResf26)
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
        Me.PanelResult.Controls.Add(Me.LabelPos3)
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
        Me.PanelResult.Location = New System.Drawing.Point(12, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(308, 304)
        Me.PanelResult.TabIndex = 1
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(104, 262)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 12)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "kN"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(96, 58)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 12)
        Me.Label56.TabIndex = 54
        Me.Label56.Text = "kN"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(96, 38)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 12)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "kN･m"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(100, 194)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 54
        Me.Label38.Text = "%"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(104, 282)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 12)
        Me.Label37.TabIndex = 54
        Me.Label37.Text = "%"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(100, 214)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "kN･m"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(100, 234)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(33, 12)
        Me.Label31.TabIndex = 54
        Me.Label31.Text = "kN･m"
        'LabelMy
        Me.LabelMy.AutoSize = True
        Me.LabelMy.BackColor = System.Drawing.Color.Transparent
        Me.LabelMy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMy.Location = New System.Drawing.Point(72, 232)
        Me.LabelMy.Name = "LabelMy"
        Me.LabelMy.Size = New System.Drawing.Size(22, 14)
        Me.LabelMy.TabIndex = 99
        Me.LabelMy.Text = "My"
        'LabelMcr
        Me.LabelMcr.AutoSize = True
        Me.LabelMcr.BackColor = System.Drawing.Color.Transparent
        Me.LabelMcr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMcr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMcr.Location = New System.Drawing.Point(72, 212)
        Me.LabelMcr.Name = "LabelMcr"
        Me.LabelMcr.Size = New System.Drawing.Size(26, 14)
        Me.LabelMcr.TabIndex = 98
        Me.LabelMcr.Text = "Mcr"
        'LabelPw
        Me.LabelPw.AutoSize = True
        Me.LabelPw.BackColor = System.Drawing.Color.Transparent
        Me.LabelPw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPw.Location = New System.Drawing.Point(72, 192)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(24, 14)
        Me.LabelPw.TabIndex = 97
        Me.LabelPw.Text = "pw"
        'LabelQSR
        Me.LabelQSR.AutoSize = True
        Me.LabelQSR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR.Location = New System.Drawing.Point(72, 164)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(23, 14)
        Me.LabelQSR.TabIndex = 96
        Me.LabelQSR.Text = "QS"
        'LabelQLR
        Me.LabelQLR.AutoSize = True
        Me.LabelQLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR.Location = New System.Drawing.Point(72, 144)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelQLR.TabIndex = 95
        Me.LabelQLR.Text = "QL"
        'LabelMSR1
        Me.LabelMSR1.AutoSize = True
        Me.LabelMSR1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR1.Location = New System.Drawing.Point(72, 104)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(39, 14)
        Me.LabelMSR1.TabIndex = 94
        Me.LabelMSR1.Text = "MS 上"
        'LabelMLR
        Me.LabelMLR.AutoSize = True
        Me.LabelMLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMLR.Location = New System.Drawing.Point(72, 84)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelMLR.TabIndex = 93
        Me.LabelMLR.Text = "ML"
        'LabelQS
        Me.LabelQS.AutoSize = True
        Me.LabelQS.BackColor = System.Drawing.Color.Transparent
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQS.Location = New System.Drawing.Point(72, 56)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(23, 14)
        Me.LabelQS.TabIndex = 92
        Me.LabelQS.Text = "QS"
        'LabelMS
        Me.LabelMS.AutoSize = True
        Me.LabelMS.BackColor = System.Drawing.Color.Transparent
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMS.Location = New System.Drawing.Point(72, 36)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS.TabIndex = 91
        Me.LabelMS.Text = "MS"
        'LabelMSR2
        Me.LabelMSR2.AutoSize = True
        Me.LabelMSR2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR2.Location = New System.Drawing.Point(72, 124)
        Me.LabelMSR2.Name = "LabelMSR2"
        Me.LabelMSR2.Size = New System.Drawing.Size(39, 14)
        Me.LabelMSR2.TabIndex = 90
        Me.LabelMSR2.Text = "MS 下"
        'LabelXdQA
        Me.LabelXdQA.AutoSize = True
        Me.LabelXdQA.BackColor = System.Drawing.Color.Transparent
        Me.LabelXdQA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXdQA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelXdQA.Location = New System.Drawing.Point(72, 260)
        Me.LabelXdQA.Name = "LabelXdQA"
        Me.LabelXdQA.Size = New System.Drawing.Size(29, 14)
        Me.LabelXdQA.TabIndex = 88
        Me.LabelXdQA.Text = "dQa"
        'LabelXpw
        Me.LabelXpw.AutoSize = True
        Me.LabelXpw.BackColor = System.Drawing.Color.Transparent
        Me.LabelXpw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXpw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelXpw.Location = New System.Drawing.Point(72, 280)
        Me.LabelXpw.Name = "LabelXpw"
        Me.LabelXpw.Size = New System.Drawing.Size(28, 14)
        Me.LabelXpw.TabIndex = 89
        Me.LabelXpw.Text = "rpw"
        'lblResf0
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(140, 32)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf27
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(140, 228)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(48, 16)
        Me.lblResf27.TabIndex = 75
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf28
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf28.Location = New System.Drawing.Point(196, 228)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(48, 16)
        Me.lblResf28.TabIndex = 77
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf30
        Me.lblResf30.BackColor = System.Drawing.Color.White
        Me.lblResf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf30.Location = New System.Drawing.Point(140, 256)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(48, 16)
        Me.lblResf30.TabIndex = 81
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf31
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf31.Location = New System.Drawing.Point(140, 276)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(48, 16)
        Me.lblResf31.TabIndex = 83
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf29
        Me.lblResf29.BackColor = System.Drawing.Color.White
        Me.lblResf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf29.Location = New System.Drawing.Point(252, 228)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(48, 16)
        Me.lblResf29.TabIndex = 80
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(12, 260)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 14)
        Me.Label35.TabIndex = 74
        Me.Label35.Text = "X形配筋"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(12, 192)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 14)
        Me.Label62.TabIndex = 74
        Me.Label62.Text = "その他"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(12, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 14)
        Me.Label28.TabIndex = 74
        Me.Label28.Text = "検定比"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(12, 36)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 14)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "短期応力"
        'lblResf26
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(252, 208)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(48, 16)
        Me.lblResf26.TabIndex = 59
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf25
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(196, 208)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(48, 16)
        Me.lblResf25.TabIndex = 58
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf24
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(140, 208)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(48, 16)
        Me.lblResf24.TabIndex = 57
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf23
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(252, 188)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(48, 16)
        Me.lblResf23.TabIndex = 56
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf22
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(196, 188)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(48, 16)
        Me.lblResf22.TabIndex = 55
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf21
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(140, 188)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 16)
        Me.lblResf21.TabIndex = 54
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf20
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(252, 160)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 53
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf19
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(196, 160)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 52
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf18
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(140, 160)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 51
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf17
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(252, 140)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 50
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf16
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(196, 140)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 49
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf15
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(140, 140)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 48
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelPos3
        Me.LabelPos3.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos3.Location = New System.Drawing.Point(248, 8)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(48, 16)
        Me.LabelPos3.TabIndex = 46
        Me.LabelPos3.Text = "-"
        Me.LabelPos3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelPos2
        Me.LabelPos2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos2.Location = New System.Drawing.Point(196, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(48, 16)
        Me.LabelPos2.TabIndex = 46
        Me.LabelPos2.Text = "中央"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LabelPos1
        Me.LabelPos1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos1.Location = New System.Drawing.Point(140, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(48, 16)
        Me.LabelPos1.TabIndex = 46
        Me.LabelPos1.Text = "-"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblResf14
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(252, 120)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 47
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf13
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(196, 120)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 46
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf12
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(140, 120)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 45
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf11
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(252, 100)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 24
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf10
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(196, 100)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 23
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf9
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(140, 100)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(48, 16)
        Me.lblResf9.TabIndex = 22
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf8
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(252, 80)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 21
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf7
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(196, 80)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 20
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf6
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(140, 80)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf5
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(252, 52)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf4
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(196, 52)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf3
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(140, 52)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf2
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(252, 32)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(48, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf1
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(196, 32)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Controls.Add(Me.TabPageInp3)
        Me.TabControl1.Location = New System.Drawing.Point(324, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 564)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        'TabPageInp1
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.LinkHiBar)
        Me.TabPageInp1.Controls.Add(Me.Label33)
        Me.TabPageInp1.Controls.Add(Me.txtKaburi)
        Me.TabPageInp1.Controls.Add(Me.Label41)
        Me.TabPageInp1.Controls.Add(Me.chkGamma)
        Me.TabPageInp1.Controls.Add(Me.chkTanbu2)
        Me.TabPageInp1.Controls.Add(Me.chkTanbu1)
        Me.TabPageInp1.Controls.Add(Me.chkTanbu0)
        Me.TabPageInp1.Controls.Add(Me.chkTanki)
        Me.TabPageInp1.Controls.Add(Me.chkHunch)
        Me.TabPageInp1.Controls.Add(Me.txtDummy6)
        Me.TabPageInp1.Controls.Add(Me.txtFc)
        Me.TabPageInp1.Controls.Add(Me.txtDummy5)
        Me.TabPageInp1.Controls.Add(Me.Label53)
        Me.TabPageInp1.Controls.Add(Me.txtDummy4)
        Me.TabPageInp1.Controls.Add(Me.Label40)
        Me.TabPageInp1.Controls.Add(Me.txtDummy3)
        Me.TabPageInp1.Controls.Add(Me.Label64)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp1.Controls.Add(Me.txtDummy2)
        Me.TabPageInp1.Controls.Add(Me.txtDummy1)
        Me.TabPageInp1.Controls.Add(Me.txtDati12)
        Me.TabPageInp1.Controls.Add(Me.txtDati13)
        Me.TabPageInp1.Controls.Add(Me.txtDati14)
        Me.TabPageInp1.Controls.Add(Me.txtDati15)
        Me.TabPageInp1.Controls.Add(Me.Label29)
        Me.TabPageInp1.Controls.Add(Me.Label30)
        Me.TabPageInp1.Controls.Add(Me.txtDati16)
        Me.TabPageInp1.Controls.Add(Me.txtDati17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.cboTanbu1)
        Me.TabPageInp1.Controls.Add(Me.cboTanbu0)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf0)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Controls.Add(Me.txtDatf1)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf5)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.Label2)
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
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.txtDati1)
        Me.TabPageInp1.Controls.Add(Me.txtDati2)
        Me.TabPageInp1.Controls.Add(Me.txtDati3)
        Me.TabPageInp1.Controls.Add(Me.txtDati6)
        Me.TabPageInp1.Controls.Add(Me.txtDati7)
        Me.TabPageInp1.Controls.Add(Me.txtDati8)
        Me.TabPageInp1.Controls.Add(Me.txtDati9)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.Label32)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.cboBar2)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.txtDati5)
        Me.TabPageInp1.Controls.Add(Me.txtDati10)
        Me.TabPageInp1.Controls.Add(Me.txtDati11)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.lblDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf16)
        Me.TabPageInp1.Controls.Add(Me.txtDatf17)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf15)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(388, 539)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "基本入力"
        'LinkHiBar
        Me.LinkHiBar.AutoSize = True
        Me.LinkHiBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHiBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkHiBar.Location = New System.Drawing.Point(100, 420)
        Me.LinkHiBar.Name = "LinkHiBar"
        Me.LinkHiBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkHiBar.TabIndex = 76
        Me.LinkHiBar.TabStop = True
        Me.LinkHiBar.Text = "高強度筋の詳細"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(192, 516)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(79, 12)
        Me.Label33.TabIndex = 95
        Me.Label33.Text = "鉄筋のかぶり厚"
        'txtKaburi
        Me.txtKaburi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaburi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaburi.Location = New System.Drawing.Point(280, 512)
        Me.txtKaburi.Name = "txtKaburi"
        Me.txtKaburi.Size = New System.Drawing.Size(44, 22)
        Me.txtKaburi.TabIndex = 96
        Me.txtKaburi.Text = "Kaburi"
        Me.txtKaburi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label41
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(328, 516)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "mm"
        'chkGamma
        Me.chkGamma.AutoSize = True
        Me.chkGamma.Location = New System.Drawing.Point(280, 490)
        Me.chkGamma.Name = "chkGamma"
        Me.chkGamma.Size = New System.Drawing.Size(98, 16)
        Me.chkGamma.TabIndex = 93
        Me.chkGamma.Text = "軽量コンクリート"
        'chkTanbu2
        Me.chkTanbu2.AutoSize = True
        Me.chkTanbu2.Location = New System.Drawing.Point(328, 464)
        Me.chkTanbu2.Name = "chkTanbu2"
        Me.chkTanbu2.Size = New System.Drawing.Size(48, 16)
        Me.chkTanbu2.TabIndex = 88
        Me.chkTanbu2.Text = "右端"
        'chkTanbu1
        Me.chkTanbu1.AutoSize = True
        Me.chkTanbu1.Location = New System.Drawing.Point(276, 464)
        Me.chkTanbu1.Name = "chkTanbu1"
        Me.chkTanbu1.Size = New System.Drawing.Size(48, 16)
        Me.chkTanbu1.TabIndex = 87
        Me.chkTanbu1.Text = "中央"
        'chkTanbu0
        Me.chkTanbu0.AutoSize = True
        Me.chkTanbu0.Enabled = False
        Me.chkTanbu0.Location = New System.Drawing.Point(224, 464)
        Me.chkTanbu0.Name = "chkTanbu0"
        Me.chkTanbu0.Size = New System.Drawing.Size(48, 16)
        Me.chkTanbu0.TabIndex = 86
        Me.chkTanbu0.Text = "左端"
        'chkTanki
        Me.chkTanki.AutoSize = True
        Me.chkTanki.Location = New System.Drawing.Point(100, 464)
        Me.chkTanki.Name = "chkTanki"
        Me.chkTanki.Size = New System.Drawing.Size(105, 16)
        Me.chkTanki.TabIndex = 84
        Me.chkTanki.Text = "短期応力を考慮"
        'chkHunch
        Me.chkHunch.AutoSize = True
        Me.chkHunch.Location = New System.Drawing.Point(100, 440)
        Me.chkHunch.Name = "chkHunch"
        Me.chkHunch.Size = New System.Drawing.Size(81, 16)
        Me.chkHunch.TabIndex = 83
        Me.chkHunch.Text = "ハンチがある"
        'txtDummy6
        Me.txtDummy6.Enabled = False
        Me.txtDummy6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy6.Location = New System.Drawing.Point(200, 264)
        Me.txtDummy6.Name = "txtDummy6"
        Me.txtDummy6.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy6.TabIndex = 48
        'txtFc
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(180, 488)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 91
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDummy5
        Me.txtDummy5.Enabled = False
        Me.txtDummy5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy5.Location = New System.Drawing.Point(296, 236)
        Me.txtDummy5.Name = "txtDummy5"
        Me.txtDummy5.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy5.TabIndex = 44
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(96, 490)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(73, 14)
        Me.Label53.TabIndex = 90
        Me.Label53.Text = "コンクリート Fc"
        'txtDummy4
        Me.txtDummy4.Enabled = False
        Me.txtDummy4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy4.Location = New System.Drawing.Point(200, 236)
        Me.txtDummy4.Name = "txtDummy4"
        Me.txtDummy4.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy4.TabIndex = 43
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(228, 492)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 12)
        Me.Label40.TabIndex = 92
        Me.Label40.Text = "N/mm2"
        'txtDummy3
        Me.txtDummy3.Enabled = False
        Me.txtDummy3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy3.Location = New System.Drawing.Point(296, 208)
        Me.txtDummy3.Name = "txtDummy3"
        Me.txtDummy3.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy3.TabIndex = 39
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(12, 442)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 14)
        Me.Label64.TabIndex = 89
        Me.Label64.Text = "入力制御"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 490)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 14)
        Me.Label25.TabIndex = 89
        Me.Label25.Text = "使用材料"
        'LinkBarMat
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(96, 516)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 94
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        'txtDummy2
        Me.txtDummy2.Enabled = False
        Me.txtDummy2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy2.Location = New System.Drawing.Point(200, 208)
        Me.txtDummy2.Name = "txtDummy2"
        Me.txtDummy2.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy2.TabIndex = 38
        'txtDummy1
        Me.txtDummy1.Enabled = False
        Me.txtDummy1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy1.Location = New System.Drawing.Point(200, 180)
        Me.txtDummy1.Name = "txtDummy1"
        Me.txtDummy1.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy1.TabIndex = 33
        'txtDati12
        Me.txtDati12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati12.Location = New System.Drawing.Point(292, 312)
        Me.txtDati12.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati12.Name = "txtDati12"
        Me.txtDati12.Size = New System.Drawing.Size(36, 22)
        Me.txtDati12.TabIndex = 68
        Me.txtDati12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati13
        Me.txtDati13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati13.Location = New System.Drawing.Point(336, 312)
        Me.txtDati13.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati13.Name = "txtDati13"
        Me.txtDati13.Size = New System.Drawing.Size(36, 22)
        Me.txtDati13.TabIndex = 69
        Me.txtDati13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati14
        Me.txtDati14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati14.Location = New System.Drawing.Point(292, 340)
        Me.txtDati14.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati14.Name = "txtDati14"
        Me.txtDati14.Size = New System.Drawing.Size(36, 22)
        Me.txtDati14.TabIndex = 70
        Me.txtDati14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati15
        Me.txtDati15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati15.Location = New System.Drawing.Point(336, 340)
        Me.txtDati15.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati15.Name = "txtDati15"
        Me.txtDati15.Size = New System.Drawing.Size(36, 22)
        Me.txtDati15.TabIndex = 71
        Me.txtDati15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(296, 292)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 14)
        Me.Label29.TabIndex = 66
        Me.Label29.Text = "1段"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(336, 292)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 14)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "2段"
        'txtDati16
        Me.txtDati16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati16.Location = New System.Drawing.Point(292, 388)
        Me.txtDati16.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati16.Name = "txtDati16"
        Me.txtDati16.Size = New System.Drawing.Size(32, 22)
        Me.txtDati16.TabIndex = 81
        Me.txtDati16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati16.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'txtDati17
        Me.txtDati17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati17.Location = New System.Drawing.Point(328, 388)
        Me.txtDati17.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati17.Name = "txtDati17"
        Me.txtDati17.Size = New System.Drawing.Size(50, 22)
        Me.txtDati17.TabIndex = 82
        Me.txtDati17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf14
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(104, 208)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf14.TabIndex = 37
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf13
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(296, 180)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf13.TabIndex = 34
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf12
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(104, 180)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf12.TabIndex = 32
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf11
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(296, 152)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf11.TabIndex = 29
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf10
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(200, 152)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf10.TabIndex = 28
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cboTanbu1
        Me.cboTanbu1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTanbu1.Location = New System.Drawing.Point(296, 40)
        Me.cboTanbu1.Name = "cboTanbu1"
        Me.cboTanbu1.Size = New System.Drawing.Size(60, 22)
        Me.cboTanbu1.TabIndex = 6
        Me.cboTanbu1.Text = "ComboBox1"
        'cboTanbu0
        Me.cboTanbu0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTanbu0.Location = New System.Drawing.Point(104, 40)
        Me.cboTanbu0.Name = "cboTanbu0"
        Me.cboTanbu0.Size = New System.Drawing.Size(60, 22)
        Me.cboTanbu0.TabIndex = 3
        Me.cboTanbu0.Text = "ComboBox1"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "断面"
        'txtDatf0
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(104, 68)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf0.TabIndex = 11
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDatf0
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(48, 72)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf0.TabIndex = 9
        Me.lblDatf0.Text = "B"
        'txtDatf1
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(104, 96)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf1.TabIndex = 16
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDatf1
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(48, 100)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf1.TabIndex = 14
        Me.lblDatf1.Text = "D"
        'txtDatf5
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(296, 96)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf5.TabIndex = 18
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDatf5
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(44, 212)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf5.TabIndex = 35
        Me.lblDatf5.Text = "QE"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "端"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(214, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "中央"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(360, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "端"
        'txtDatf2
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(200, 68)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf2.TabIndex = 12
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf3
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(200, 96)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf3.TabIndex = 17
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf4
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(296, 68)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf4.TabIndex = 13
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDatf2
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(44, 128)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf2.TabIndex = 20
        Me.lblDatf2.Text = "ML"
        'lblDatf3
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(44, 156)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf3.TabIndex = 25
        Me.lblDatf3.Text = "ME"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 14)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "応力"
        'txtDatf6
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(104, 124)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf6.TabIndex = 22
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf7
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(200, 124)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf7.TabIndex = 23
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf8
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(296, 124)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf8.TabIndex = 24
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf9
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(104, 152)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf9.TabIndex = 27
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDatf4
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(44, 184)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf4.TabIndex = 30
        Me.lblDatf4.Text = "QL"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 292)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "主筋"
        'cboBar1
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(12, 312)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 22)
        Me.cboBar1.TabIndex = 51
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(80, 316)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "上"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(80, 344)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "下"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(106, 292)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 14)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "1段"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(146, 292)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 14)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "2段"
        'txtDati0
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(100, 312)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(36, 22)
        Me.txtDati0.TabIndex = 55
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati1
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(144, 312)
        Me.txtDati1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 22)
        Me.txtDati1.TabIndex = 56
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati2
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(100, 340)
        Me.txtDati2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(36, 22)
        Me.txtDati2.TabIndex = 58
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati3
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(144, 340)
        Me.txtDati3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(36, 22)
        Me.txtDati3.TabIndex = 59
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati6
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(196, 312)
        Me.txtDati6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(36, 22)
        Me.txtDati6.TabIndex = 62
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati7
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(240, 312)
        Me.txtDati7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(36, 22)
        Me.txtDati7.TabIndex = 63
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati8
        Me.txtDati8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati8.Location = New System.Drawing.Point(196, 340)
        Me.txtDati8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(36, 22)
        Me.txtDati8.TabIndex = 64
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati9
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(240, 340)
        Me.txtDati9.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(36, 22)
        Me.txtDati9.TabIndex = 65
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(200, 292)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 14)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "1段"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(240, 292)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 14)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "2段"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 368)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 14)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "ST."
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(220, 440)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 12)
        Me.Label32.TabIndex = 85
        Me.Label32.Text = "有効な部位"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 370)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 12)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "本数 - 間隔"
        'cboBar2
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(12, 388)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(60, 22)
        Me.cboBar2.TabIndex = 75
        'txtDati4
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(100, 388)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(32, 22)
        Me.txtDati4.TabIndex = 77
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'txtDati5
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(136, 388)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(50, 22)
        Me.txtDati5.TabIndex = 78
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDati10
        Me.txtDati10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati10.Location = New System.Drawing.Point(196, 388)
        Me.txtDati10.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati10.Name = "txtDati10"
        Me.txtDati10.Size = New System.Drawing.Size(32, 22)
        Me.txtDati10.TabIndex = 79
        Me.txtDati10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati10.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'txtDati11
        Me.txtDati11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati11.Location = New System.Drawing.Point(232, 388)
        Me.txtDati11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati11.Name = "txtDati11"
        Me.txtDati11.Size = New System.Drawing.Size(50, 22)
        Me.txtDati11.TabIndex = 80
        Me.txtDati11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(170, 370)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "mm"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(68, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "mm"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(68, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "kN"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(68, 158)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "kN･m"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(68, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "mm"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(68, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "kN"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(68, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "kN･m"
        'lblDatf6
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Location = New System.Drawing.Point(12, 268)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf6.TabIndex = 45
        Me.lblDatf6.Text = "計算位置"
        'txtDatf16
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(104, 264)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf16.TabIndex = 47
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf17
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(296, 264)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf17.TabIndex = 49
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(72, 240)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 12)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "m"
        'txtDatf15
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(104, 236)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf15.TabIndex = 42
        Me.txtDatf15.Text = "Datf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 240)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "部材長"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(72, 268)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "m"
        'txtTitle
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(56, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(300, 22)
        Me.txtTitle.TabIndex = 2
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "表題"
        'TabPageInp2
        Me.TabPageInp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp2.Controls.Add(Me.Label48)
        Me.TabPageInp2.Controls.Add(Me.txtSt1)
        Me.TabPageInp2.Controls.Add(Me.txtSt0)
        Me.TabPageInp2.Controls.Add(Me.Label50)
        Me.TabPageInp2.Controls.Add(Me.Label51)
        Me.TabPageInp2.Controls.Add(Me.chkQAL)
        Me.TabPageInp2.Controls.Add(Me.chkChuo)
        Me.TabPageInp2.Controls.Add(Me.chkSnow)
        Me.TabPageInp2.Controls.Add(Me.chkDt)
        Me.TabPageInp2.Controls.Add(Me.lblDt0)
        Me.TabPageInp2.Controls.Add(Me.txtDt0)
        Me.TabPageInp2.Controls.Add(Me.lblDt1)
        Me.TabPageInp2.Controls.Add(Me.txtDt1)
        Me.TabPageInp2.Controls.Add(Me.txtDt2)
        Me.TabPageInp2.Controls.Add(Me.lblDt2)
        Me.TabPageInp2.Controls.Add(Me.Label46)
        Me.TabPageInp2.Controls.Add(Me.Panel3)
        Me.TabPageInp2.Controls.Add(Me.Panel2)
        Me.TabPageInp2.Controls.Add(Me.Label47)
        Me.TabPageInp2.Controls.Add(Me.Label45)
        Me.TabPageInp2.Controls.Add(Me.Label43)
        Me.TabPageInp2.Controls.Add(Me.Label42)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(388, 539)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "その他の設定"
        Me.TabPageInp2.Visible = False
        'Label48
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(220, 376)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 12)
        Me.Label48.TabIndex = 21
        Me.Label48.Text = "mm"
        'txtSt1
        Me.txtSt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSt1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSt1.Location = New System.Drawing.Point(176, 372)
        Me.txtSt1.Name = "txtSt1"
        Me.txtSt1.Size = New System.Drawing.Size(40, 22)
        Me.txtSt1.TabIndex = 20
        Me.txtSt1.Text = "St1"
        Me.txtSt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtSt0
        Me.txtSt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSt0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSt0.Location = New System.Drawing.Point(76, 372)
        Me.txtSt0.Name = "txtSt0"
        Me.txtSt0.Size = New System.Drawing.Size(40, 22)
        Me.txtSt0.TabIndex = 18
        Me.txtSt0.Text = "St0"
        Me.txtSt0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(128, 376)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "最大値"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(28, 376)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 12)
        Me.Label51.TabIndex = 17
        Me.Label51.Text = "最小値"
        'chkQAL
        Me.chkQAL.AutoSize = True
        Me.chkQAL.Location = New System.Drawing.Point(28, 320)
        Me.chkQAL.Name = "chkQAL"
        Me.chkQAL.Size = New System.Drawing.Size(195, 16)
        Me.chkQAL.TabIndex = 15
        Me.chkQAL.Text = "長期のせん断ひび割れを許容しない"
        Me.chkQAL.UseVisualStyleBackColor = True
        'chkChuo
        Me.chkChuo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChuo.Location = New System.Drawing.Point(28, 276)
        Me.chkChuo.Name = "chkChuo"
        Me.chkChuo.Size = New System.Drawing.Size(208, 20)
        Me.chkChuo.TabIndex = 13
        Me.chkChuo.Text = "中央部は M = at･ft･j で計算する"
        'chkSnow
        Me.chkSnow.Location = New System.Drawing.Point(28, 300)
        Me.chkSnow.Name = "chkSnow"
        Me.chkSnow.Size = New System.Drawing.Size(212, 16)
        Me.chkSnow.TabIndex = 14
        Me.chkSnow.Text = "つねに短期の許容応力度を使用する"
        'chkDt
        Me.chkDt.AutoSize = True
        Me.chkDt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDt.Location = New System.Drawing.Point(28, 224)
        Me.chkDt.Name = "chkDt"
        Me.chkDt.Size = New System.Drawing.Size(243, 17)
        Me.chkDt.TabIndex = 5
        Me.chkDt.Text = "引張鉄筋重心までの距離 dt を直接入力する"
        'lblDt0
        Me.lblDt0.AutoSize = True
        Me.lblDt0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDt0.Location = New System.Drawing.Point(44, 252)
        Me.lblDt0.Name = "lblDt0"
        Me.lblDt0.Size = New System.Drawing.Size(69, 13)
        Me.lblDt0.TabIndex = 6
        Me.lblDt0.Text = "dt の値 左端"
        'txtDt0
        Me.txtDt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDt0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDt0.Location = New System.Drawing.Point(124, 248)
        Me.txtDt0.Name = "txtDt0"
        Me.txtDt0.Size = New System.Drawing.Size(40, 22)
        Me.txtDt0.TabIndex = 7
        Me.txtDt0.Text = "Dt0"
        Me.txtDt0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDt1
        Me.lblDt1.AutoSize = True
        Me.lblDt1.Location = New System.Drawing.Point(176, 252)
        Me.lblDt1.Name = "lblDt1"
        Me.lblDt1.Size = New System.Drawing.Size(29, 12)
        Me.lblDt1.TabIndex = 8
        Me.lblDt1.Text = "中央"
        'txtDt1
        Me.txtDt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDt1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDt1.Location = New System.Drawing.Point(212, 248)
        Me.txtDt1.Name = "txtDt1"
        Me.txtDt1.Size = New System.Drawing.Size(40, 22)
        Me.txtDt1.TabIndex = 9
        Me.txtDt1.Text = "Dt1"
        Me.txtDt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDt2
        Me.txtDt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDt2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDt2.Location = New System.Drawing.Point(300, 248)
        Me.txtDt2.Name = "txtDt2"
        Me.txtDt2.Size = New System.Drawing.Size(40, 22)
        Me.txtDt2.TabIndex = 11
        Me.txtDt2.Text = "Dt2"
        Me.txtDt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDt2
        Me.lblDt2.AutoSize = True
        Me.lblDt2.Location = New System.Drawing.Point(264, 252)
        Me.lblDt2.Name = "lblDt2"
        Me.lblDt2.Size = New System.Drawing.Size(29, 12)
        Me.lblDt2.TabIndex = 10
        Me.lblDt2.Text = "右端"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(344, 252)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 12)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "mm"
        'Panel3
        Me.Panel3.Controls.Add(Me.optQs3)
        Me.Panel3.Controls.Add(Me.Label44)
        Me.Panel3.Controls.Add(Me.cboBar3)
        Me.Panel3.Controls.Add(Me.txtDati18)
        Me.Panel3.Controls.Add(Me.lblMy)
        Me.Panel3.Controls.Add(Me.txtQs1)
        Me.Panel3.Controls.Add(Me.txtQs0)
        Me.Panel3.Controls.Add(Me.optQs2)
        Me.Panel3.Controls.Add(Me.optQs1)
        Me.Panel3.Controls.Add(Me.optQs0)
        Me.Panel3.Controls.Add(Me.lblQs0)
        Me.Panel3.Controls.Add(Me.lblQs1)
        Me.Panel3.Location = New System.Drawing.Point(16, 84)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(348, 116)
        Me.Panel3.TabIndex = 3
        'optQs3
        Me.optQs3.AutoSize = True
        Me.optQs3.Location = New System.Drawing.Point(12, 80)
        Me.optQs3.Name = "optQs3"
        Me.optQs3.Size = New System.Drawing.Size(110, 16)
        Me.optQs3.TabIndex = 3
        Me.optQs3.TabStop = True
        Me.optQs3.Text = "損傷制御式による"
        Me.optQs3.UseVisualStyleBackColor = True
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(260, 92)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(11, 12)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "-"
        'cboBar3
        Me.cboBar3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar3.Location = New System.Drawing.Point(272, 88)
        Me.cboBar3.Name = "cboBar3"
        Me.cboBar3.Size = New System.Drawing.Size(60, 22)
        Me.cboBar3.TabIndex = 11
        'txtDati18
        Me.txtDati18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati18.Location = New System.Drawing.Point(216, 88)
        Me.txtDati18.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati18.Name = "txtDati18"
        Me.txtDati18.Size = New System.Drawing.Size(40, 22)
        Me.txtDati18.TabIndex = 9
        Me.txtDati18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblMy
        Me.lblMy.AutoSize = True
        Me.lblMy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMy.Location = New System.Drawing.Point(164, 68)
        Me.lblMy.Name = "lblMy"
        Me.lblMy.Size = New System.Drawing.Size(148, 13)
        Me.lblMy.TabIndex = 8
        Me.lblMy.Text = "My に算入するスラブ筋の本数"
        'txtQs1
        Me.txtQs1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs1.Location = New System.Drawing.Point(216, 36)
        Me.txtQs1.Name = "txtQs1"
        Me.txtQs1.Size = New System.Drawing.Size(40, 22)
        Me.txtQs1.TabIndex = 7
        Me.txtQs1.Text = "Qs1"
        Me.txtQs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtQs0
        Me.txtQs0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs0.Location = New System.Drawing.Point(216, 8)
        Me.txtQs0.Name = "txtQs0"
        Me.txtQs0.Size = New System.Drawing.Size(40, 22)
        Me.txtQs0.TabIndex = 5
        Me.txtQs0.Text = "Qs0"
        Me.txtQs0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'optQs2
        Me.optQs2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optQs2.Location = New System.Drawing.Point(12, 56)
        Me.optQs2.Name = "optQs2"
        Me.optQs2.Size = New System.Drawing.Size(132, 16)
        Me.optQs2.TabIndex = 2
        Me.optQs2.Text = "上のいずれか小さい方"
        'optQs1
        Me.optQs1.AutoSize = True
        Me.optQs1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optQs1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQs1.Location = New System.Drawing.Point(12, 32)
        Me.optQs1.Name = "optQs1"
        Me.optQs1.Size = New System.Drawing.Size(142, 18)
        Me.optQs1.TabIndex = 1
        Me.optQs1.Text = "QL + n2･( M1+M2 ) / L'"
        'optQs0
        Me.optQs0.AutoSize = True
        Me.optQs0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optQs0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQs0.Location = New System.Drawing.Point(12, 8)
        Me.optQs0.Name = "optQs0"
        Me.optQs0.Size = New System.Drawing.Size(89, 18)
        Me.optQs0.TabIndex = 0
        Me.optQs0.Text = "QL + n1･QE"
        'lblQs0
        Me.lblQs0.AutoSize = True
        Me.lblQs0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs0.Location = New System.Drawing.Point(164, 12)
        Me.lblQs0.Name = "lblQs0"
        Me.lblQs0.Size = New System.Drawing.Size(44, 13)
        Me.lblQs0.TabIndex = 4
        Me.lblQs0.Text = "n1 の値"
        'lblQs1
        Me.lblQs1.AutoSize = True
        Me.lblQs1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs1.Location = New System.Drawing.Point(164, 40)
        Me.lblQs1.Name = "lblQs1"
        Me.lblQs1.Size = New System.Drawing.Size(44, 13)
        Me.lblQs1.TabIndex = 6
        Me.lblQs1.Text = "n2 の値"
        'Panel2
        Me.Panel2.Controls.Add(Me.optFace1)
        Me.Panel2.Controls.Add(Me.optFace0)
        Me.Panel2.Location = New System.Drawing.Point(16, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(188, 36)
        Me.Panel2.TabIndex = 1
        'optFace1
        Me.optFace1.AutoSize = True
        Me.optFace1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optFace1.Location = New System.Drawing.Point(104, 8)
        Me.optFace1.Name = "optFace1"
        Me.optFace1.Size = New System.Drawing.Size(53, 17)
        Me.optFace1.TabIndex = 1
        Me.optFace1.Text = "節点"
        'optFace0
        Me.optFace0.AutoSize = True
        Me.optFace0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optFace0.Location = New System.Drawing.Point(12, 8)
        Me.optFace0.Name = "optFace0"
        Me.optFace0.Size = New System.Drawing.Size(86, 17)
        Me.optFace0.TabIndex = 0
        Me.optFace0.Text = "部材フェイス"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(12, 352)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(153, 12)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "算定計算時のスタラップ間隔"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(12, 204)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(94, 12)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "断面計算の方法"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(12, 68)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(116, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "短期の設計せん断力"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(133, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "地震時の断面計算位置"
        'TabPageInp3
        Me.TabPageInp3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp3.Controls.Add(Me.Label54)
        Me.TabPageInp3.Controls.Add(Me.Label52)
        Me.TabPageInp3.Controls.Add(Me.Label55)
        Me.TabPageInp3.Controls.Add(Me.Label57)
        Me.TabPageInp3.Controls.Add(Me.txtXf1)
        Me.TabPageInp3.Controls.Add(Me.txtXf0)
        Me.TabPageInp3.Controls.Add(Me.Label58)
        Me.TabPageInp3.Controls.Add(Me.Label59)
        Me.TabPageInp3.Controls.Add(Me.cboXpos)
        Me.TabPageInp3.Controls.Add(Me.Label60)
        Me.TabPageInp3.Controls.Add(Me.txtXi)
        Me.TabPageInp3.Controls.Add(Me.Label61)
        Me.TabPageInp3.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp3.Name = "TabPageInp3"
        Me.TabPageInp3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInp3.Size = New System.Drawing.Size(388, 539)
        Me.TabPageInp3.TabIndex = 2
        Me.TabPageInp3.Text = "X 形配筋"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(32, 152)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(227, 14)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "X 形筋の水平投影長さ = 内のり長さ + 2･dt"
        'Label52
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(132, 124)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 16)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "mm"
        'Label55
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(240, 96)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 12)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "m"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(32, 124)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 14)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "柱の dt"
        'txtXf1
        Me.txtXf1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf1.Location = New System.Drawing.Point(84, 120)
        Me.txtXf1.Name = "txtXf1"
        Me.txtXf1.Size = New System.Drawing.Size(44, 22)
        Me.txtXf1.TabIndex = 9
        Me.txtXf1.Text = "Xf1"
        Me.txtXf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtXf0
        Me.txtXf0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtXf0.Location = New System.Drawing.Point(192, 92)
        Me.txtXf0.Name = "txtXf0"
        Me.txtXf0.Size = New System.Drawing.Size(44, 22)
        Me.txtXf0.TabIndex = 6
        Me.txtXf0.Text = "Xf0"
        Me.txtXf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(32, 96)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(151, 12)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "梁の内のり長さ ( 柱面-柱面 )"
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(12, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(110, 14)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "X 形筋の勾配の計算"
        'cboXpos
        Me.cboXpos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboXpos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboXpos.Items.AddRange(New Object() {"1段筋の位置", "2段筋の位置"})
        Me.cboXpos.Location = New System.Drawing.Point(96, 40)
        Me.cboXpos.Name = "cboXpos"
        Me.cboXpos.Size = New System.Drawing.Size(104, 22)
        Me.cboXpos.TabIndex = 3
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(12, 44)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(76, 14)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "X 形筋の位置"
        'txtXi
        Me.txtXi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXi.Location = New System.Drawing.Point(96, 10)
        Me.txtXi.Name = "txtXi"
        Me.txtXi.Size = New System.Drawing.Size(44, 22)
        Me.txtXi.TabIndex = 1
        Me.txtXi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 12)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(76, 14)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "X 形筋の本数"
        'LinkCalcBar
        Me.LinkCalcBar.AutoSize = True
        Me.LinkCalcBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCalcBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCalcBar.Location = New System.Drawing.Point(224, 432)
        Me.LinkCalcBar.Name = "LinkCalcBar"
        Me.LinkCalcBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkCalcBar.TabIndex = 4
        Me.LinkCalcBar.TabStop = True
        Me.LinkCalcBar.Text = "必要配筋の算定"
        'LinkShowBar
        Me.LinkShowBar.AutoSize = True
        Me.LinkShowBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowBar.Location = New System.Drawing.Point(200, 456)
        Me.LinkShowBar.Name = "LinkShowBar"
        Me.LinkShowBar.Size = New System.Drawing.Size(111, 12)
        Me.LinkShowBar.TabIndex = 5
        Me.LinkShowBar.TabStop = True
        Me.LinkShowBar.Text = "必要配筋の一覧表示"
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(24, 64)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(57, 12)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "計算結果"
        'frmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 630)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label63)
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
        Me.Text = "大梁の設計"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelResult.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtDati18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPageInp3.ResumeLayout(False)
        Me.TabPageInp3.PerformLayout()
        CType(Me.txtXi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
