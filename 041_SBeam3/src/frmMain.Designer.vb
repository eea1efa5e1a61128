Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportXml = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrnStyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeforeData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNextData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDuplicate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSortData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPutData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnOpen = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnPreview = New System.Windows.Forms.ToolStripButton()
        Me.btnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblThisData = New System.Windows.Forms.ToolStripLabel()
        Me.cboTitle = New System.Windows.Forms.ToolStripComboBox()
        Me.lblDataNum = New System.Windows.Forms.ToolStripLabel()
        Me.btnBefore = New System.Windows.Forms.ToolStripButton()
        Me.btnNext = New System.Windows.Forms.ToolStripButton()
        Me.btnNewData = New System.Windows.Forms.ToolStripButton()
        Me.btnPutData = New System.Windows.Forms.ToolStripButton()
        Me.btnCalc = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PanelResult = New System.Windows.Forms.Panel()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelGosei = New System.Windows.Forms.Label()
        Me.LabelLoad1 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.LabelLoad2 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.LabelQLR = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.LabelMSR1 = New System.Windows.Forms.Label()
        Me.LabelMcr = New System.Windows.Forms.Label()
        Me.LabelMLR = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.LabelFb = New System.Windows.Forms.Label()
        Me.LabelKentei = New System.Windows.Forms.Label()
        Me.LabelPos5 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.LabelQSR = New System.Windows.Forms.Label()
        Me.LabelPos3 = New System.Windows.Forms.Label()
        Me.LabelPos4 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.LabelPos1 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkSnow = New System.Windows.Forms.CheckBox()
        Me.LabelSteelMat1 = New System.Windows.Forms.Label()
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox()
        Me.LabelSteelMat0 = New System.Windows.Forms.Label()
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.radSize2 = New System.Windows.Forms.RadioButton()
        Me.radSize1 = New System.Windows.Forms.RadioButton()
        Me.radSize0 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radShape2 = New System.Windows.Forms.RadioButton()
        Me.radShape1 = New System.Windows.Forms.RadioButton()
        Me.radShape0 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDummy2 = New System.Windows.Forms.TextBox()
        Me.txtDummy1 = New System.Windows.Forms.TextBox()
        Me.txtDatf112 = New System.Windows.Forms.TextBox()
        Me.txtDatf111 = New System.Windows.Forms.TextBox()
        Me.txtDatf110 = New System.Windows.Forms.TextBox()
        Me.txtDatf15 = New System.Windows.Forms.TextBox()
        Me.txtDatf16 = New System.Windows.Forms.TextBox()
        Me.txtDatf17 = New System.Windows.Forms.TextBox()
        Me.txtDatf18 = New System.Windows.Forms.TextBox()
        Me.txtDatf19 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelML = New System.Windows.Forms.Label()
        Me.LabelLb = New System.Windows.Forms.Label()
        Me.LabelQL = New System.Windows.Forms.Label()
        Me.LabelME = New System.Windows.Forms.Label()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.txtDatf14 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboMem2 = New System.Windows.Forms.ComboBox()
        Me.LabelMM2 = New System.Windows.Forms.Label()
        Me.LabelX23 = New System.Windows.Forms.Label()
        Me.LabelX22 = New System.Windows.Forms.Label()
        Me.LabelX21 = New System.Windows.Forms.Label()
        Me.txtDatf211 = New System.Windows.Forms.TextBox()
        Me.txtDatf210 = New System.Windows.Forms.TextBox()
        Me.txtDatf29 = New System.Windows.Forms.TextBox()
        Me.txtDatf28 = New System.Windows.Forms.TextBox()
        Me.LabelSize2 = New System.Windows.Forms.Label()
        Me.cboShape2 = New System.Windows.Forms.ComboBox()
        Me.LabelShape2 = New System.Windows.Forms.Label()
        Me.cboMem1 = New System.Windows.Forms.ComboBox()
        Me.LabelMM1 = New System.Windows.Forms.Label()
        Me.LabelX13 = New System.Windows.Forms.Label()
        Me.LabelX12 = New System.Windows.Forms.Label()
        Me.LabelX11 = New System.Windows.Forms.Label()
        Me.txtDatf27 = New System.Windows.Forms.TextBox()
        Me.txtDatf26 = New System.Windows.Forms.TextBox()
        Me.txtDatf25 = New System.Windows.Forms.TextBox()
        Me.txtDatf24 = New System.Windows.Forms.TextBox()
        Me.LabelSize1 = New System.Windows.Forms.Label()
        Me.cboShape1 = New System.Windows.Forms.ComboBox()
        Me.LabelShape1 = New System.Windows.Forms.Label()
        Me.cboMem0 = New System.Windows.Forms.ComboBox()
        Me.LabelMM0 = New System.Windows.Forms.Label()
        Me.LabelX03 = New System.Windows.Forms.Label()
        Me.LabelX02 = New System.Windows.Forms.Label()
        Me.LabelX01 = New System.Windows.Forms.Label()
        Me.txtDatf23 = New System.Windows.Forms.TextBox()
        Me.txtDatf22 = New System.Windows.Forms.TextBox()
        Me.txtDatf21 = New System.Windows.Forms.TextBox()
        Me.txtDatf20 = New System.Windows.Forms.TextBox()
        Me.LabelSize0 = New System.Windows.Forms.Label()
        Me.cboShape0 = New System.Windows.Forms.ComboBox()
        Me.LabelShape0 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.LabelLj2 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.LabelLj1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LabelComment = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelSvf16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelNE = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelNL = New System.Windows.Forms.Label()
        Me.txtSvf14 = New System.Windows.Forms.TextBox()
        Me.txtSvf15 = New System.Windows.Forms.TextBox()
        Me.txtSvf16 = New System.Windows.Forms.TextBox()
        Me.LabelBolt = New System.Windows.Forms.Label()
        Me.cboBoltNum = New System.Windows.Forms.ComboBox()
        Me.chkJoint = New System.Windows.Forms.CheckBox()
        Me.LabelBoltNum = New System.Windows.Forms.Label()
        Me.cboBolt = New System.Windows.Forms.ComboBox()
        Me.chkScallop = New System.Windows.Forms.CheckBox()
        Me.LabelSvf12 = New System.Windows.Forms.Label()
        Me.txtSvf12 = New System.Windows.Forms.TextBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.txtSvf13 = New System.Windows.Forms.TextBox()
        Me.LabelSvf13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkFb = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.MenuStrip1.TabIndex = 6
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
        Me.lblWarning.Location = New System.Drawing.Point(52, 364)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(296, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 364)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.LabelGosei)
        Me.PanelResult.Controls.Add(Me.LabelLoad1)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.LabelLoad2)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.LabelX)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label6)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.Label19)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMcr)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.LabelFb)
        Me.PanelResult.Controls.Add(Me.LabelKentei)
        Me.PanelResult.Controls.Add(Me.LabelPos5)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.LabelQSR)
        Me.PanelResult.Controls.Add(Me.LabelPos3)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(340, 272)
        Me.PanelResult.TabIndex = 2
        '
        'lblResf27
        '
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(116, 246)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(196, 16)
        Me.lblResf27.TabIndex = 144
        Me.lblResf27.Text = "27"
        '
        'lblResf26
        '
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(256, 222)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(44, 16)
        Me.lblResf26.TabIndex = 143
        Me.lblResf26.Text = "26"
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(220, 224)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 142
        Me.Label32.Text = "短期"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(220, 204)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "長期"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 204)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(201, 12)
        Me.Label29.TabIndex = 140
        Me.Label29.Text = "上記の検定比に含まれる軸力に関する値"
        '
        'LabelGosei
        '
        Me.LabelGosei.AutoSize = True
        Me.LabelGosei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGosei.Location = New System.Drawing.Point(8, 160)
        Me.LabelGosei.Name = "LabelGosei"
        Me.LabelGosei.Size = New System.Drawing.Size(201, 12)
        Me.LabelGosei.TabIndex = 138
        Me.LabelGosei.Text = "曲げとせん断の合成応力に関する検定比"
        '
        'LabelLoad1
        '
        Me.LabelLoad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLoad1.Location = New System.Drawing.Point(220, 160)
        Me.LabelLoad1.Name = "LabelLoad1"
        Me.LabelLoad1.Size = New System.Drawing.Size(32, 16)
        Me.LabelLoad1.TabIndex = 134
        Me.LabelLoad1.Text = "長期"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.Transparent
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(256, 158)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(44, 16)
        Me.lblResf20.TabIndex = 135
        Me.lblResf20.Text = "20"
        '
        'LabelLoad2
        '
        Me.LabelLoad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLoad2.Location = New System.Drawing.Point(220, 180)
        Me.LabelLoad2.Name = "LabelLoad2"
        Me.LabelLoad2.Size = New System.Drawing.Size(32, 16)
        Me.LabelLoad2.TabIndex = 133
        Me.LabelLoad2.Text = "短期"
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.Transparent
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(256, 178)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 136
        Me.lblResf21.Text = "21"
        '
        'LabelX
        '
        Me.LabelX.AutoSize = True
        Me.LabelX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX.Location = New System.Drawing.Point(8, 248)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(75, 12)
        Me.LabelX.TabIndex = 139
        Me.LabelX.Text = "長期の変位量"
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.Transparent
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(256, 202)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(44, 16)
        Me.lblResf25.TabIndex = 137
        Me.lblResf25.Text = "25"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(88, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 132
        Me.Label10.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(52, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 12)
        Me.Label4.TabIndex = 132
        Me.Label4.Text = "N/mm2"
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(144, 68)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 115
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(96, 108)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 16)
        Me.lblResf9.TabIndex = 109
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(288, 108)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 110
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(240, 48)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 108
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(240, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.TabIndex = 131
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(144, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 16)
        Me.Label6.TabIndex = 131
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(192, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 16)
        Me.Label26.TabIndex = 131
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(288, 48)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 111
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(96, 48)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 107
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(192, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 16)
        Me.Label25.TabIndex = 130
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(144, 48)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 112
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(240, 28)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 106
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(192, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 16)
        Me.Label19.TabIndex = 129
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(96, 68)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 113
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLR
        '
        Me.LabelQLR.AutoSize = True
        Me.LabelQLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR.Location = New System.Drawing.Point(56, 68)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelQLR.TabIndex = 105
        Me.LabelQLR.Text = "QL"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(192, 108)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 114
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMSR1
        '
        Me.LabelMSR1.AutoSize = True
        Me.LabelMSR1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR1.Location = New System.Drawing.Point(56, 48)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(23, 14)
        Me.LabelMSR1.TabIndex = 104
        Me.LabelMSR1.Text = "MS"
        '
        'LabelMcr
        '
        Me.LabelMcr.AutoSize = True
        Me.LabelMcr.BackColor = System.Drawing.Color.Transparent
        Me.LabelMcr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMcr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMcr.Location = New System.Drawing.Point(8, 128)
        Me.LabelMcr.Name = "LabelMcr"
        Me.LabelMcr.Size = New System.Drawing.Size(78, 14)
        Me.LabelMcr.TabIndex = 127
        Me.LabelMcr.Text = "幅厚比 F / W"
        '
        'LabelMLR
        '
        Me.LabelMLR.AutoSize = True
        Me.LabelMLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMLR.Location = New System.Drawing.Point(56, 28)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelMLR.TabIndex = 103
        Me.LabelMLR.Text = "ML"
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(144, 88)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 118
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(240, 68)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 116
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFb
        '
        Me.LabelFb.AutoSize = True
        Me.LabelFb.BackColor = System.Drawing.Color.Transparent
        Me.LabelFb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFb.Location = New System.Drawing.Point(8, 108)
        Me.LabelFb.Name = "LabelFb"
        Me.LabelFb.Size = New System.Drawing.Size(46, 14)
        Me.LabelFb.TabIndex = 126
        Me.LabelFb.Text = "長期 fb"
        '
        'LabelKentei
        '
        Me.LabelKentei.AutoSize = True
        Me.LabelKentei.BackColor = System.Drawing.Color.Transparent
        Me.LabelKentei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKentei.Location = New System.Drawing.Point(8, 30)
        Me.LabelKentei.Name = "LabelKentei"
        Me.LabelKentei.Size = New System.Drawing.Size(41, 12)
        Me.LabelKentei.TabIndex = 102
        Me.LabelKentei.Text = "検定比"
        '
        'LabelPos5
        '
        Me.LabelPos5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos5.Location = New System.Drawing.Point(240, 8)
        Me.LabelPos5.Name = "LabelPos5"
        Me.LabelPos5.Size = New System.Drawing.Size(44, 15)
        Me.LabelPos5.TabIndex = 96
        Me.LabelPos5.Text = "右継手"
        Me.LabelPos5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(288, 68)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 117
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQSR
        '
        Me.LabelQSR.AutoSize = True
        Me.LabelQSR.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR.Location = New System.Drawing.Point(56, 88)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(23, 14)
        Me.LabelQSR.TabIndex = 125
        Me.LabelQSR.Text = "QS"
        '
        'LabelPos3
        '
        Me.LabelPos3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos3.Location = New System.Drawing.Point(288, 8)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos3.TabIndex = 101
        Me.LabelPos3.Text = "右端"
        Me.LabelPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPos4
        '
        Me.LabelPos4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos4.Location = New System.Drawing.Point(144, 8)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos4.TabIndex = 94
        Me.LabelPos4.Text = "左継手"
        Me.LabelPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPos2
        '
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(192, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos2.TabIndex = 100
        Me.LabelPos2.Text = "中央"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(256, 128)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(76, 16)
        Me.lblResf24.TabIndex = 124
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(288, 88)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(44, 16)
        Me.lblResf19.TabIndex = 119
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(96, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 93
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPos1
        '
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(96, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos1.TabIndex = 99
        Me.LabelPos1.Text = "左端"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(176, 128)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(76, 16)
        Me.lblResf23.TabIndex = 123
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(96, 88)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 120
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(144, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 95
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(288, 28)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 98
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(96, 128)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(76, 16)
        Me.lblResf22.TabIndex = 122
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(240, 88)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(44, 16)
        Me.lblResf18.TabIndex = 121
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(192, 28)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 97
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(288, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "表題"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(356, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(368, 508)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.chkSnow)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat1)
        Me.TabPage1.Controls.Add(Me.cboSteelMat1)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat0)
        Me.TabPage1.Controls.Add(Me.cboSteelMat0)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtDummy2)
        Me.TabPage1.Controls.Add(Me.txtDummy1)
        Me.TabPage1.Controls.Add(Me.txtDatf112)
        Me.TabPage1.Controls.Add(Me.txtDatf111)
        Me.TabPage1.Controls.Add(Me.txtDatf110)
        Me.TabPage1.Controls.Add(Me.txtDatf15)
        Me.TabPage1.Controls.Add(Me.txtDatf16)
        Me.TabPage1.Controls.Add(Me.txtDatf17)
        Me.TabPage1.Controls.Add(Me.txtDatf18)
        Me.TabPage1.Controls.Add(Me.txtDatf19)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.LabelML)
        Me.TabPage1.Controls.Add(Me.LabelLb)
        Me.TabPage1.Controls.Add(Me.LabelQL)
        Me.TabPage1.Controls.Add(Me.LabelME)
        Me.TabPage1.Controls.Add(Me.txtDatf13)
        Me.TabPage1.Controls.Add(Me.txtDatf14)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cboMem2)
        Me.TabPage1.Controls.Add(Me.LabelMM2)
        Me.TabPage1.Controls.Add(Me.LabelX23)
        Me.TabPage1.Controls.Add(Me.LabelX22)
        Me.TabPage1.Controls.Add(Me.LabelX21)
        Me.TabPage1.Controls.Add(Me.txtDatf211)
        Me.TabPage1.Controls.Add(Me.txtDatf210)
        Me.TabPage1.Controls.Add(Me.txtDatf29)
        Me.TabPage1.Controls.Add(Me.txtDatf28)
        Me.TabPage1.Controls.Add(Me.LabelSize2)
        Me.TabPage1.Controls.Add(Me.cboShape2)
        Me.TabPage1.Controls.Add(Me.LabelShape2)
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
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtDatf10)
        Me.TabPage1.Controls.Add(Me.txtTitle)
        Me.TabPage1.Controls.Add(Me.LabelLj2)
        Me.TabPage1.Controls.Add(Me.txtDatf12)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.LabelL)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtDatf11)
        Me.TabPage1.Controls.Add(Me.LabelLj1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(360, 483)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'chkSnow
        '
        Me.chkSnow.AutoSize = True
        Me.chkSnow.Location = New System.Drawing.Point(68, 426)
        Me.chkSnow.Name = "chkSnow"
        Me.chkSnow.Size = New System.Drawing.Size(143, 16)
        Me.chkSnow.TabIndex = 75
        Me.chkSnow.Text = "全応力を短期扱いにする"
        '
        'LabelSteelMat1
        '
        Me.LabelSteelMat1.Location = New System.Drawing.Point(196, 452)
        Me.LabelSteelMat1.Name = "LabelSteelMat1"
        Me.LabelSteelMat1.Size = New System.Drawing.Size(32, 20)
        Me.LabelSteelMat1.TabIndex = 79
        Me.LabelSteelMat1.Text = "中央"
        Me.LabelSteelMat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(228, 452)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(80, 22)
        Me.cboSteelMat1.TabIndex = 80
        '
        'LabelSteelMat0
        '
        Me.LabelSteelMat0.Location = New System.Drawing.Point(72, 452)
        Me.LabelSteelMat0.Name = "LabelSteelMat0"
        Me.LabelSteelMat0.Size = New System.Drawing.Size(32, 20)
        Me.LabelSteelMat0.TabIndex = 77
        Me.LabelSteelMat0.Text = "端部"
        Me.LabelSteelMat0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(104, 452)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(80, 22)
        Me.cboSteelMat0.TabIndex = 78
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radSize2)
        Me.Panel3.Controls.Add(Me.radSize1)
        Me.Panel3.Controls.Add(Me.radSize0)
        Me.Panel3.Location = New System.Drawing.Point(64, 262)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 24)
        Me.Panel3.TabIndex = 50
        '
        'radSize2
        '
        Me.radSize2.AutoSize = True
        Me.radSize2.Location = New System.Drawing.Point(208, 4)
        Me.radSize2.Name = "radSize2"
        Me.radSize2.Size = New System.Drawing.Size(80, 16)
        Me.radSize2.TabIndex = 2
        Me.radSize2.TabStop = True
        Me.radSize2.Text = "全断面同じ"
        Me.radSize2.UseVisualStyleBackColor = True
        '
        'radSize1
        '
        Me.radSize1.AutoSize = True
        Me.radSize1.Location = New System.Drawing.Point(108, 4)
        Me.radSize1.Name = "radSize1"
        Me.radSize1.Size = New System.Drawing.Size(99, 16)
        Me.radSize1.TabIndex = 1
        Me.radSize1.TabStop = True
        Me.radSize1.Text = "中央のみ異なる"
        Me.radSize1.UseVisualStyleBackColor = True
        '
        'radSize0
        '
        Me.radSize0.AutoSize = True
        Me.radSize0.Location = New System.Drawing.Point(4, 4)
        Me.radSize0.Name = "radSize0"
        Me.radSize0.Size = New System.Drawing.Size(104, 16)
        Me.radSize0.TabIndex = 0
        Me.radSize0.TabStop = True
        Me.radSize0.Text = "部位ごとに異なる"
        Me.radSize0.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radShape2)
        Me.Panel2.Controls.Add(Me.radShape1)
        Me.Panel2.Controls.Add(Me.radShape0)
        Me.Panel2.Location = New System.Drawing.Point(64, 234)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(292, 24)
        Me.Panel2.TabIndex = 48
        '
        'radShape2
        '
        Me.radShape2.AutoSize = True
        Me.radShape2.Location = New System.Drawing.Point(208, 4)
        Me.radShape2.Name = "radShape2"
        Me.radShape2.Size = New System.Drawing.Size(80, 16)
        Me.radShape2.TabIndex = 2
        Me.radShape2.TabStop = True
        Me.radShape2.Text = "全断面同じ"
        Me.radShape2.UseVisualStyleBackColor = True
        '
        'radShape1
        '
        Me.radShape1.AutoSize = True
        Me.radShape1.Location = New System.Drawing.Point(108, 4)
        Me.radShape1.Name = "radShape1"
        Me.radShape1.Size = New System.Drawing.Size(99, 16)
        Me.radShape1.TabIndex = 1
        Me.radShape1.TabStop = True
        Me.radShape1.Text = "中央のみ異なる"
        Me.radShape1.UseVisualStyleBackColor = True
        '
        'radShape0
        '
        Me.radShape0.AutoSize = True
        Me.radShape0.Location = New System.Drawing.Point(4, 4)
        Me.radShape0.Name = "radShape0"
        Me.radShape0.Size = New System.Drawing.Size(104, 16)
        Me.radShape0.TabIndex = 0
        Me.radShape0.TabStop = True
        Me.radShape0.Text = "部位ごとに異なる"
        Me.radShape0.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 456)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 12)
        Me.Label16.TabIndex = 76
        Me.Label16.Text = "使用鋼材"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 294)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "設計応力"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(34, 404)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 12)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "kN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(34, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 12)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "kN・m"
        '
        'txtDummy2
        '
        Me.txtDummy2.Enabled = False
        Me.txtDummy2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy2.Location = New System.Drawing.Point(128, 396)
        Me.txtDummy2.Name = "txtDummy2"
        Me.txtDummy2.Size = New System.Drawing.Size(48, 22)
        Me.txtDummy2.TabIndex = 73
        '
        'txtDummy1
        '
        Me.txtDummy1.Enabled = False
        Me.txtDummy1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy1.Location = New System.Drawing.Point(128, 368)
        Me.txtDummy1.Name = "txtDummy1"
        Me.txtDummy1.Size = New System.Drawing.Size(48, 22)
        Me.txtDummy1.TabIndex = 68
        '
        'txtDatf112
        '
        Me.txtDatf112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(184, 396)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf112.TabIndex = 74
        Me.txtDatf112.Text = "Datf12"
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf111
        '
        Me.txtDatf111.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(72, 396)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf111.TabIndex = 72
        Me.txtDatf111.Text = "Datf11"
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(184, 368)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf110.TabIndex = 69
        Me.txtDatf110.Text = "Datf10"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(184, 312)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf15.TabIndex = 59
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(72, 340)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 62
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(128, 340)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 63
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(184, 340)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf18.TabIndex = 64
        Me.txtDatf18.Text = "Datf8"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(72, 368)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf19.TabIndex = 67
        Me.txtDatf19.Text = "Datf9"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(200, 292)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "右端"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(144, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "中央"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(88, 292)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "左端"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(240, 316)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(111, 12)
        Me.Label27.TabIndex = 56
        Me.Label27.Text = "省略時は横座屈無視"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(32, 318)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 12)
        Me.Label37.TabIndex = 56
        Me.Label37.Text = "m"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(34, 348)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 12)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "kN・m"
        '
        'LabelML
        '
        Me.LabelML.AutoSize = True
        Me.LabelML.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelML.Location = New System.Drawing.Point(12, 346)
        Me.LabelML.Name = "LabelML"
        Me.LabelML.Size = New System.Drawing.Size(22, 14)
        Me.LabelML.TabIndex = 60
        Me.LabelML.Text = "ML"
        '
        'LabelLb
        '
        Me.LabelLb.AutoSize = True
        Me.LabelLb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLb.Location = New System.Drawing.Point(12, 318)
        Me.LabelLb.Name = "LabelLb"
        Me.LabelLb.Size = New System.Drawing.Size(17, 12)
        Me.LabelLb.TabIndex = 55
        Me.LabelLb.Text = "lb"
        '
        'LabelQL
        '
        Me.LabelQL.AutoSize = True
        Me.LabelQL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQL.Location = New System.Drawing.Point(12, 402)
        Me.LabelQL.Name = "LabelQL"
        Me.LabelQL.Size = New System.Drawing.Size(22, 14)
        Me.LabelQL.TabIndex = 70
        Me.LabelQL.Text = "QL"
        '
        'LabelME
        '
        Me.LabelME.AutoSize = True
        Me.LabelME.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelME.Location = New System.Drawing.Point(12, 374)
        Me.LabelME.Name = "LabelME"
        Me.LabelME.Size = New System.Drawing.Size(23, 14)
        Me.LabelME.TabIndex = 65
        Me.LabelME.Text = "ME"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(72, 312)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 57
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(128, 312)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf14.TabIndex = 58
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "部材種別"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 266)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "部材寸法"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem2
        '
        Me.cboMem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem2.Location = New System.Drawing.Point(144, 178)
        Me.cboMem2.Name = "cboMem2"
        Me.cboMem2.Size = New System.Drawing.Size(188, 22)
        Me.cboMem2.TabIndex = 37
        Me.cboMem2.Tag = "2"
        '
        'LabelMM2
        '
        Me.LabelMM2.AutoSize = True
        Me.LabelMM2.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM2.Location = New System.Drawing.Point(321, 210)
        Me.LabelMM2.Name = "LabelMM2"
        Me.LabelMM2.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM2.TabIndex = 46
        Me.LabelMM2.Text = "mm"
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        Me.LabelX23.Location = New System.Drawing.Point(253, 210)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(11, 12)
        Me.LabelX23.TabIndex = 44
        Me.LabelX23.Text = "x"
        '
        'LabelX22
        '
        Me.LabelX22.AutoSize = True
        Me.LabelX22.Location = New System.Drawing.Point(185, 210)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(11, 12)
        Me.LabelX22.TabIndex = 42
        Me.LabelX22.Text = "x"
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(117, 210)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(11, 12)
        Me.LabelX21.TabIndex = 40
        Me.LabelX21.Text = "x"
        '
        'txtDatf211
        '
        Me.txtDatf211.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf211.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf211.Location = New System.Drawing.Point(269, 206)
        Me.txtDatf211.Name = "txtDatf211"
        Me.txtDatf211.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf211.TabIndex = 45
        Me.txtDatf211.Text = "Datf211"
        Me.txtDatf211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf210
        '
        Me.txtDatf210.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf210.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf210.Location = New System.Drawing.Point(201, 206)
        Me.txtDatf210.Name = "txtDatf210"
        Me.txtDatf210.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf210.TabIndex = 43
        Me.txtDatf210.Text = "Datf210"
        Me.txtDatf210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf29
        '
        Me.txtDatf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf29.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf29.Location = New System.Drawing.Point(133, 206)
        Me.txtDatf29.Name = "txtDatf29"
        Me.txtDatf29.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf29.TabIndex = 41
        Me.txtDatf29.Text = "Datf29"
        Me.txtDatf29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf28
        '
        Me.txtDatf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf28.Location = New System.Drawing.Point(65, 206)
        Me.txtDatf28.Name = "txtDatf28"
        Me.txtDatf28.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf28.TabIndex = 39
        Me.txtDatf28.Text = "Datf28"
        Me.txtDatf28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize2
        '
        Me.LabelSize2.AutoSize = True
        Me.LabelSize2.Location = New System.Drawing.Point(29, 210)
        Me.LabelSize2.Name = "LabelSize2"
        Me.LabelSize2.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize2.TabIndex = 38
        Me.LabelSize2.Text = "BH -"
        '
        'cboShape2
        '
        Me.cboShape2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape2.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "2C", "H-特殊"})
        Me.cboShape2.Location = New System.Drawing.Point(64, 178)
        Me.cboShape2.Name = "cboShape2"
        Me.cboShape2.Size = New System.Drawing.Size(72, 20)
        Me.cboShape2.TabIndex = 36
        Me.cboShape2.Tag = "2"
        '
        'LabelShape2
        '
        Me.LabelShape2.AutoSize = True
        Me.LabelShape2.Location = New System.Drawing.Point(8, 182)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(53, 12)
        Me.LabelShape2.TabIndex = 35
        Me.LabelShape2.Text = "右端断面"
        Me.LabelShape2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem1
        '
        Me.cboMem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem1.Location = New System.Drawing.Point(144, 122)
        Me.cboMem1.Name = "cboMem1"
        Me.cboMem1.Size = New System.Drawing.Size(188, 22)
        Me.cboMem1.TabIndex = 25
        Me.cboMem1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(321, 154)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 34
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(252, 154)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 32
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(184, 154)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 30
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(116, 154)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 28
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(268, 150)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf27.TabIndex = 33
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(200, 150)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 31
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(132, 150)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 29
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(64, 150)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 27
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(29, 154)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 26
        Me.LabelSize1.Text = "BH -"
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "2C", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(64, 122)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(72, 20)
        Me.cboShape1.TabIndex = 24
        Me.cboShape1.Tag = "1"
        '
        'LabelShape1
        '
        Me.LabelShape1.AutoSize = True
        Me.LabelShape1.Location = New System.Drawing.Point(8, 126)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(53, 12)
        Me.LabelShape1.TabIndex = 23
        Me.LabelShape1.Text = "中央断面"
        Me.LabelShape1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem0
        '
        Me.cboMem0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem0.Location = New System.Drawing.Point(144, 66)
        Me.cboMem0.Name = "cboMem0"
        Me.cboMem0.Size = New System.Drawing.Size(187, 22)
        Me.cboMem0.TabIndex = 13
        Me.cboMem0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(321, 98)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 22
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(252, 98)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 20
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(184, 98)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 18
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(116, 98)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 16
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(268, 94)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 21
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(200, 94)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 19
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(132, 94)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 17
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(64, 94)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 15
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(29, 98)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 14
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "2C", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(65, 66)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(72, 20)
        Me.cboShape0.TabIndex = 12
        Me.cboShape0.Tag = "0"
        '
        'LabelShape0
        '
        Me.LabelShape0.AutoSize = True
        Me.LabelShape0.Location = New System.Drawing.Point(8, 70)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(53, 12)
        Me.LabelShape0.TabIndex = 11
        Me.LabelShape0.Text = "左端断面"
        Me.LabelShape0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(336, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 12)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "m"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(44, 37)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLj2
        '
        Me.LabelLj2.AutoSize = True
        Me.LabelLj2.Location = New System.Drawing.Point(260, 41)
        Me.LabelLj2.Name = "LabelLj2"
        Me.LabelLj2.Size = New System.Drawing.Size(17, 12)
        Me.LabelLj2.TabIndex = 8
        Me.LabelLj2.Text = "右"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(284, 37)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 9
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(24, 41)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = "L"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(236, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "m"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(184, 37)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 6
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLj1
        '
        Me.LabelLj1.AutoSize = True
        Me.LabelLj1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLj1.Location = New System.Drawing.Point(120, 41)
        Me.LabelLj1.Name = "LabelLj1"
        Me.LabelLj1.Size = New System.Drawing.Size(57, 12)
        Me.LabelLj1.TabIndex = 5
        Me.LabelLj1.Text = "継手長 左"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(96, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "m"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.chkFb)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.LabelComment)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.LabelSvf16)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.LabelNE)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.LabelNL)
        Me.TabPage2.Controls.Add(Me.txtSvf14)
        Me.TabPage2.Controls.Add(Me.txtSvf15)
        Me.TabPage2.Controls.Add(Me.txtSvf16)
        Me.TabPage2.Controls.Add(Me.LabelBolt)
        Me.TabPage2.Controls.Add(Me.cboBoltNum)
        Me.TabPage2.Controls.Add(Me.chkJoint)
        Me.TabPage2.Controls.Add(Me.LabelBoltNum)
        Me.TabPage2.Controls.Add(Me.cboBolt)
        Me.TabPage2.Controls.Add(Me.chkScallop)
        Me.TabPage2.Controls.Add(Me.LabelSvf12)
        Me.TabPage2.Controls.Add(Me.txtSvf12)
        Me.TabPage2.Controls.Add(Me.chkWeb)
        Me.TabPage2.Controls.Add(Me.txtSvf13)
        Me.TabPage2.Controls.Add(Me.LabelSvf13)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(360, 483)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'LabelComment
        '
        Me.LabelComment.AutoSize = True
        Me.LabelComment.ForeColor = System.Drawing.Color.Gray
        Me.LabelComment.Location = New System.Drawing.Point(184, 292)
        Me.LabelComment.Name = "LabelComment"
        Me.LabelComment.Size = New System.Drawing.Size(91, 12)
        Me.LabelComment.TabIndex = 23
        Me.LabelComment.Text = "省略時はスパン長"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(164, 292)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 12)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "m"
        '
        'LabelSvf16
        '
        Me.LabelSvf16.Location = New System.Drawing.Point(8, 292)
        Me.LabelSvf16.Name = "LabelSvf16"
        Me.LabelSvf16.Size = New System.Drawing.Size(100, 16)
        Me.LabelSvf16.TabIndex = 20
        Me.LabelSvf16.Text = "弱軸回りの座屈長"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(92, 264)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "kN"
        '
        'LabelNE
        '
        Me.LabelNE.AutoSize = True
        Me.LabelNE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNE.Location = New System.Drawing.Point(12, 264)
        Me.LabelNE.Name = "LabelNE"
        Me.LabelNE.Size = New System.Drawing.Size(22, 14)
        Me.LabelNE.TabIndex = 17
        Me.LabelNE.Text = "NE"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(92, 236)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "kN"
        '
        'LabelNL
        '
        Me.LabelNL.AutoSize = True
        Me.LabelNL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNL.Location = New System.Drawing.Point(12, 236)
        Me.LabelNL.Name = "LabelNL"
        Me.LabelNL.Size = New System.Drawing.Size(21, 14)
        Me.LabelNL.TabIndex = 14
        Me.LabelNL.Text = "NL"
        '
        'txtSvf14
        '
        Me.txtSvf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf14.Location = New System.Drawing.Point(40, 232)
        Me.txtSvf14.Name = "txtSvf14"
        Me.txtSvf14.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf14.TabIndex = 15
        Me.txtSvf14.Text = "Svf14"
        Me.txtSvf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf15
        '
        Me.txtSvf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf15.Location = New System.Drawing.Point(40, 260)
        Me.txtSvf15.Name = "txtSvf15"
        Me.txtSvf15.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf15.TabIndex = 18
        Me.txtSvf15.Text = "Svf15"
        Me.txtSvf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf16
        '
        Me.txtSvf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf16.Location = New System.Drawing.Point(112, 288)
        Me.txtSvf16.Name = "txtSvf16"
        Me.txtSvf16.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf16.TabIndex = 21
        Me.txtSvf16.Text = "Svf16"
        Me.txtSvf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelBolt
        '
        Me.LabelBolt.AutoSize = True
        Me.LabelBolt.Location = New System.Drawing.Point(8, 156)
        Me.LabelBolt.Name = "LabelBolt"
        Me.LabelBolt.Size = New System.Drawing.Size(90, 12)
        Me.LabelBolt.TabIndex = 9
        Me.LabelBolt.Text = "フランジのボルト径"
        '
        'cboBoltNum
        '
        Me.cboBoltNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoltNum.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoltNum.Items.AddRange(New Object() {MEMB_AUTO, "シングル", "チドリ", "ダブル"})
        Me.cboBoltNum.Location = New System.Drawing.Point(132, 180)
        Me.cboBoltNum.Name = "cboBoltNum"
        Me.cboBoltNum.Size = New System.Drawing.Size(80, 20)
        Me.cboBoltNum.TabIndex = 12
        '
        'chkJoint
        '
        Me.chkJoint.AutoSize = True
        Me.chkJoint.Location = New System.Drawing.Point(16, 128)
        Me.chkJoint.Name = "chkJoint"
        Me.chkJoint.Size = New System.Drawing.Size(215, 16)
        Me.chkJoint.TabIndex = 8
        Me.chkJoint.Text = "継手部のフランジの断面欠損を考慮する"
        '
        'LabelBoltNum
        '
        Me.LabelBoltNum.AutoSize = True
        Me.LabelBoltNum.Location = New System.Drawing.Point(8, 184)
        Me.LabelBoltNum.Name = "LabelBoltNum"
        Me.LabelBoltNum.Size = New System.Drawing.Size(112, 12)
        Me.LabelBoltNum.TabIndex = 11
        Me.LabelBoltNum.Text = "フランジのボルトの列数"
        '
        'cboBolt
        '
        Me.cboBolt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt.Location = New System.Drawing.Point(132, 152)
        Me.cboBolt.Name = "cboBolt"
        Me.cboBolt.Size = New System.Drawing.Size(80, 22)
        Me.cboBolt.TabIndex = 10
        '
        'chkScallop
        '
        Me.chkScallop.AutoSize = True
        Me.chkScallop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScallop.Location = New System.Drawing.Point(16, 80)
        Me.chkScallop.Name = "chkScallop"
        Me.chkScallop.Size = New System.Drawing.Size(235, 17)
        Me.chkScallop.TabIndex = 6
        Me.chkScallop.Text = "端部については 35mm のスカラップを考慮する"
        Me.chkScallop.UseVisualStyleBackColor = True
        '
        'LabelSvf12
        '
        Me.LabelSvf12.AutoSize = True
        Me.LabelSvf12.Location = New System.Drawing.Point(8, 32)
        Me.LabelSvf12.Name = "LabelSvf12"
        Me.LabelSvf12.Size = New System.Drawing.Size(104, 12)
        Me.LabelSvf12.TabIndex = 1
        Me.LabelSvf12.Text = "ウェブの有効率 端部"
        '
        'txtSvf12
        '
        Me.txtSvf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(120, 28)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf12.TabIndex = 2
        Me.txtSvf12.Text = "Svf12"
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(16, 56)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(157, 16)
        Me.chkWeb.TabIndex = 5
        Me.chkWeb.Text = "ウェブの曲げ耐力を考慮する"
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(232, 28)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf13.TabIndex = 4
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSvf13
        '
        Me.LabelSvf13.AutoSize = True
        Me.LabelSvf13.Location = New System.Drawing.Point(180, 32)
        Me.LabelSvf13.Name = "LabelSvf13"
        Me.LabelSvf13.Size = New System.Drawing.Size(41, 12)
        Me.LabelSvf13.TabIndex = 3
        Me.LabelSvf13.Text = "継手部"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 212)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "軸力を考慮する場合"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 12)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "フランジの断面欠損"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "ウェブの考慮"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "計算結果"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 320)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 13)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "H 形鋼の許容曲げ応力度"
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Location = New System.Drawing.Point(16, 344)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(125, 16)
        Me.chkFb.TabIndex = 25
        Me.chkFb.Text = "旧規準式で計算する"
        Me.chkFb.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 569)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label17)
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
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
