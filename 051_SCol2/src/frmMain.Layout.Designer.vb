Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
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
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelPos1 = New System.Windows.Forms.Label
        Me.LabelPos4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.LinkShowGraph = New System.Windows.Forms.LinkLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.LabelShape = New System.Windows.Forms.Label
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.LabelSteelMat = New System.Windows.Forms.Label
        Me.cboSteelMat = New System.Windows.Forms.ComboBox
        Me.LabelSize = New System.Windows.Forms.Label
        Me.cboMemb = New System.Windows.Forms.ComboBox
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.LabelX01 = New System.Windows.Forms.Label
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.LabelX02 = New System.Windows.Forms.Label
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.LabelX03 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.LabelMM0 = New System.Windows.Forms.Label
        Me.lblSection = New System.Windows.Forms.Label
        Me.LabelAxis = New System.Windows.Forms.Label
        Me.cboAxis = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.LabelLkx = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.LabelLky = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.LabelLb = New System.Windows.Forms.Label
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.LabelNL = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.LabelMLU = New System.Windows.Forms.Label
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.LabelMLD = New System.Windows.Forms.Label
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.txtDatf110 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.LabelQL = New System.Windows.Forms.Label
        Me.txtDatf115 = New System.Windows.Forms.TextBox
        Me.txtDatf116 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LabelNE = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.LabelMEU = New System.Windows.Forms.Label
        Me.txtDatf111 = New System.Windows.Forms.TextBox
        Me.txtDatf112 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelMED = New System.Windows.Forms.Label
        Me.txtDatf113 = New System.Windows.Forms.TextBox
        Me.txtDatf114 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.LabelQE = New System.Windows.Forms.Label
        Me.txtDatf117 = New System.Windows.Forms.TextBox
        Me.txtDatf118 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.chkCon = New System.Windows.Forms.CheckBox
        Me.LabelFc = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.LabelFc1 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.chkReikan = New System.Windows.Forms.CheckBox
        Me.LabelSvf12 = New System.Windows.Forms.Label
        Me.txtSvf12 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.chkWeb = New System.Windows.Forms.CheckBox
        Me.LabelSvf11 = New System.Windows.Forms.Label
        Me.txtSvf11 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.LabelL1 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.LabelT = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.chk2jiku = New System.Windows.Forms.CheckBox
        Me.chkSnow = New System.Windows.Forms.CheckBox
        Me.chkKyokuritsu = New System.Windows.Forms.CheckBox
        Me.chkFb = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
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
        Me.MenuStrip1.TabIndex = 9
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
        Me.ToolStrip1.TabIndex = 8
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
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "名称"
        '
        'txtTitle
        '
        Me.txtTitle.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTitle.Location = New System.Drawing.Point(48, 56)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(212, 19)
        Me.txtTitle.TabIndex = 1
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label1)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Controls.Add(Me.Label2)
        Me.PanelResult.Controls.Add(Me.Label3)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.Label5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.Label6)
        Me.PanelResult.Controls.Add(Me.Label7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.Label9)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.Label11)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label13)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.Label14)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.Label15)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.Label19)
        Me.PanelResult.Location = New System.Drawing.Point(12, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(252, 300)
        Me.PanelResult.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "計算結果"
        '
        'LabelPos1
        '
        Me.LabelPos1.AutoSize = True
        Me.LabelPos1.Location = New System.Drawing.Point(148, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(33, 12)
        Me.LabelPos1.TabIndex = 1
        Me.LabelPos1.Text = "X方向"
        '
        'LabelPos4
        '
        Me.LabelPos4.AutoSize = True
        Me.LabelPos4.Location = New System.Drawing.Point(204, 8)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(33, 12)
        Me.LabelPos4.TabIndex = 2
        Me.LabelPos4.Text = "Y方向"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "長期"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "σc/fc"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(140, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 16)
        Me.lblResf0.TabIndex = 5
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(196, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 6
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(44, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "σc/fc+σb/fb"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(140, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(48, 16)
        Me.lblResf2.TabIndex = 8
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(196, 48)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 9
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(44, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "τ/fs"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(140, 68)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 11
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(196, 68)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 12
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "NS+"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(44, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "σc/fc"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(140, 88)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 15
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(196, 88)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 16
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(44, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "σc/fc+σb/fb"
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(140, 108)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 18
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(196, 108)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(48, 16)
        Me.lblResf9.TabIndex = 19
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "NS-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(44, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "σc/fc"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(140, 128)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 22
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(196, 128)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 23
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(44, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "σc/fc+σb/fb"
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(140, 148)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 25
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(196, 148)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 26
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 12)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "短期"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(44, 170)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "τ/fs"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(140, 168)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 29
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(196, 168)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 30
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(44, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 12)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "fc (N/mm2)"
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(140, 188)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 32
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(196, 188)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 33
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(44, 210)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 12)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "fb (N/mm2)"
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(140, 208)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 35
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(196, 208)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 36
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(44, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 12)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "λ"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(140, 228)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 38
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(196, 228)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 16)
        Me.lblResf21.TabIndex = 39
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(44, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 12)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "幅厚比ランク"
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(140, 248)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(104, 16)
        Me.lblResf22.TabIndex = 41
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(140, 270)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(121, 12)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "(フランジ / ウェブ)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 284)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 12)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "赤字は1を超える検定比"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 392)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 12)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(56, 392)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(204, 36)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'LinkShowGraph
        '
        Me.LinkShowGraph.AutoSize = True
        Me.LinkShowGraph.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowGraph.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowGraph.Location = New System.Drawing.Point(20, 436)
        Me.LinkShowGraph.Name = "LinkShowGraph"
        Me.LinkShowGraph.Size = New System.Drawing.Size(90, 12)
        Me.LinkShowGraph.TabIndex = 5
        Me.LinkShowGraph.TabStop = True
        Me.LinkShowGraph.Text = "N-M 曲線の表示"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(268, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 420)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.LabelShape)
        Me.TabPage1.Controls.Add(Me.cboShape)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat)
        Me.TabPage1.Controls.Add(Me.cboSteelMat)
        Me.TabPage1.Controls.Add(Me.LabelSize)
        Me.TabPage1.Controls.Add(Me.cboMemb)
        Me.TabPage1.Controls.Add(Me.txtDatf20)
        Me.TabPage1.Controls.Add(Me.LabelX01)
        Me.TabPage1.Controls.Add(Me.txtDatf21)
        Me.TabPage1.Controls.Add(Me.LabelX02)
        Me.TabPage1.Controls.Add(Me.txtDatf22)
        Me.TabPage1.Controls.Add(Me.LabelX03)
        Me.TabPage1.Controls.Add(Me.txtDatf23)
        Me.TabPage1.Controls.Add(Me.LabelMM0)
        Me.TabPage1.Controls.Add(Me.lblSection)
        Me.TabPage1.Controls.Add(Me.LabelAxis)
        Me.TabPage1.Controls.Add(Me.cboAxis)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.LabelLkx)
        Me.TabPage1.Controls.Add(Me.txtDatf10)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.LabelLky)
        Me.TabPage1.Controls.Add(Me.txtDatf11)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.LabelLb)
        Me.TabPage1.Controls.Add(Me.txtDatf12)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.LabelNL)
        Me.TabPage1.Controls.Add(Me.txtDatf13)
        Me.TabPage1.Controls.Add(Me.txtDatf14)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.LabelMLU)
        Me.TabPage1.Controls.Add(Me.txtDatf17)
        Me.TabPage1.Controls.Add(Me.txtDatf18)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.LabelMLD)
        Me.TabPage1.Controls.Add(Me.txtDatf19)
        Me.TabPage1.Controls.Add(Me.txtDatf110)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.LabelQL)
        Me.TabPage1.Controls.Add(Me.txtDatf115)
        Me.TabPage1.Controls.Add(Me.txtDatf116)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.LabelNE)
        Me.TabPage1.Controls.Add(Me.txtDatf15)
        Me.TabPage1.Controls.Add(Me.txtDatf16)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.LabelMEU)
        Me.TabPage1.Controls.Add(Me.txtDatf111)
        Me.TabPage1.Controls.Add(Me.txtDatf112)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.LabelMED)
        Me.TabPage1.Controls.Add(Me.txtDatf113)
        Me.TabPage1.Controls.Add(Me.txtDatf114)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.LabelQE)
        Me.TabPage1.Controls.Add(Me.txtDatf117)
        Me.TabPage1.Controls.Add(Me.txtDatf118)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(448, 394)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.chkCon)
        Me.TabPage2.Controls.Add(Me.LabelFc)
        Me.TabPage2.Controls.Add(Me.txtFc)
        Me.TabPage2.Controls.Add(Me.LabelFc1)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.chkReikan)
        Me.TabPage2.Controls.Add(Me.LabelSvf12)
        Me.TabPage2.Controls.Add(Me.txtSvf12)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.chkWeb)
        Me.TabPage2.Controls.Add(Me.LabelSvf11)
        Me.TabPage2.Controls.Add(Me.txtSvf11)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.LabelL1)
        Me.TabPage2.Controls.Add(Me.txtDati0)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.LabelT)
        Me.TabPage2.Controls.Add(Me.txtDati1)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.chk2jiku)
        Me.TabPage2.Controls.Add(Me.chkSnow)
        Me.TabPage2.Controls.Add(Me.chkKyokuritsu)
        Me.TabPage2.Controls.Add(Me.chkFb)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(448, 394)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "断面"
        '
        'LabelShape
        '
        Me.LabelShape.AutoSize = True
        Me.LabelShape.Location = New System.Drawing.Point(16, 28)
        Me.LabelShape.Name = "LabelShape"
        Me.LabelShape.Size = New System.Drawing.Size(50, 12)
        Me.LabelShape.TabIndex = 1
        Me.LabelShape.Text = "断面形状"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.FormattingEnabled = True
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "□", "○", "2C", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(88, 24)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(96, 20)
        Me.cboShape.TabIndex = 2
        '
        'LabelSteelMat
        '
        Me.LabelSteelMat.AutoSize = True
        Me.LabelSteelMat.Location = New System.Drawing.Point(200, 28)
        Me.LabelSteelMat.Name = "LabelSteelMat"
        Me.LabelSteelMat.Size = New System.Drawing.Size(26, 12)
        Me.LabelSteelMat.TabIndex = 3
        Me.LabelSteelMat.Text = "鋼材"
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.FormattingEnabled = True
        Me.cboSteelMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat.Location = New System.Drawing.Point(240, 24)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(96, 20)
        Me.cboSteelMat.TabIndex = 4
        '
        'LabelSize
        '
        Me.LabelSize.AutoSize = True
        Me.LabelSize.Location = New System.Drawing.Point(16, 54)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(26, 12)
        Me.LabelSize.TabIndex = 5
        Me.LabelSize.Text = "部材"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.FormattingEnabled = True
        Me.cboMemb.Location = New System.Drawing.Point(88, 50)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(248, 20)
        Me.cboMemb.TabIndex = 6
        '
        'txtDatf20
        '
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(88, 76)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf20.TabIndex = 7
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(134, 80)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(9, 12)
        Me.LabelX01.TabIndex = 8
        Me.LabelX01.Text = "x"
        '
        'txtDatf21
        '
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(148, 76)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf21.TabIndex = 9
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(194, 80)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(9, 12)
        Me.LabelX02.TabIndex = 10
        Me.LabelX02.Text = "x"
        '
        'txtDatf22
        '
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(208, 76)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf22.TabIndex = 11
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(254, 80)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(9, 12)
        Me.LabelX03.TabIndex = 12
        Me.LabelX03.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(268, 76)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf23.TabIndex = 13
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.Location = New System.Drawing.Point(328, 80)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(16, 12)
        Me.LabelMM0.TabIndex = 14
        Me.LabelMM0.Text = "mm"
        '
        'lblSection
        '
        Me.lblSection.AutoSize = True
        Me.lblSection.Location = New System.Drawing.Point(88, 100)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(209, 12)
        Me.lblSection.TabIndex = 15
        Me.lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
        '
        'LabelAxis
        '
        Me.LabelAxis.AutoSize = True
        Me.LabelAxis.Location = New System.Drawing.Point(16, 124)
        Me.LabelAxis.Name = "LabelAxis"
        Me.LabelAxis.Size = New System.Drawing.Size(50, 12)
        Me.LabelAxis.TabIndex = 16
        Me.LabelAxis.Text = "強軸方向"
        '
        'cboAxis
        '
        Me.cboAxis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAxis.FormattingEnabled = True
        Me.cboAxis.Items.AddRange(New Object() {"X方向が強軸", "Y方向が強軸"})
        Me.cboAxis.Location = New System.Drawing.Point(88, 120)
        Me.cboAxis.Name = "cboAxis"
        Me.cboAxis.Size = New System.Drawing.Size(120, 20)
        Me.cboAxis.TabIndex = 17
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 150)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 12)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "座屈長"
        '
        'LabelLkx
        '
        Me.LabelLkx.AutoSize = True
        Me.LabelLkx.Location = New System.Drawing.Point(16, 172)
        Me.LabelLkx.Name = "LabelLkx"
        Me.LabelLkx.Size = New System.Drawing.Size(23, 12)
        Me.LabelLkx.TabIndex = 19
        Me.LabelLkx.Text = "lkx"
        '
        'txtDatf10
        '
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(44, 168)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf10.TabIndex = 20
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(100, 172)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(9, 12)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "m"
        '
        'LabelLky
        '
        Me.LabelLky.AutoSize = True
        Me.LabelLky.Location = New System.Drawing.Point(160, 172)
        Me.LabelLky.Name = "LabelLky"
        Me.LabelLky.Size = New System.Drawing.Size(23, 12)
        Me.LabelLky.TabIndex = 22
        Me.LabelLky.Text = "lky"
        '
        'txtDatf11
        '
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(188, 168)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf11.TabIndex = 23
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(244, 172)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(9, 12)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "m"
        '
        'LabelLb
        '
        Me.LabelLb.AutoSize = True
        Me.LabelLb.Location = New System.Drawing.Point(304, 172)
        Me.LabelLb.Name = "LabelLb"
        Me.LabelLb.Size = New System.Drawing.Size(16, 12)
        Me.LabelLb.TabIndex = 25
        Me.LabelLb.Text = "lb"
        '
        'txtDatf12
        '
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(332, 168)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf12.TabIndex = 26
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(388, 172)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(9, 12)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "m"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 198)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 12)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "設計応力"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(128, 198)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 12)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "X方向"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(200, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 12)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "Y方向"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(264, 198)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(126, 12)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "(上：柱頭, 下：柱脚)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 218)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 12)
        Me.Label30.TabIndex = 32
        Me.Label30.Text = "長期"
        '
        'LabelNL
        '
        Me.LabelNL.AutoSize = True
        Me.LabelNL.Location = New System.Drawing.Point(56, 218)
        Me.LabelNL.Name = "LabelNL"
        Me.LabelNL.Size = New System.Drawing.Size(16, 12)
        Me.LabelNL.TabIndex = 33
        Me.LabelNL.Text = "NL"
        '
        'txtDatf13
        '
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(96, 216)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf13.TabIndex = 34
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(152, 216)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf14.TabIndex = 35
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(208, 218)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 12)
        Me.Label31.TabIndex = 36
        Me.Label31.Text = "kN"
        '
        'LabelMLU
        '
        Me.LabelMLU.AutoSize = True
        Me.LabelMLU.Location = New System.Drawing.Point(56, 238)
        Me.LabelMLU.Name = "LabelMLU"
        Me.LabelMLU.Size = New System.Drawing.Size(28, 12)
        Me.LabelMLU.TabIndex = 37
        Me.LabelMLU.Text = "ML上"
        '
        'txtDatf17
        '
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(96, 236)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf17.TabIndex = 38
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(152, 236)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf18.TabIndex = 39
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(208, 238)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 12)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "kN･m"
        '
        'LabelMLD
        '
        Me.LabelMLD.AutoSize = True
        Me.LabelMLD.Location = New System.Drawing.Point(56, 258)
        Me.LabelMLD.Name = "LabelMLD"
        Me.LabelMLD.Size = New System.Drawing.Size(28, 12)
        Me.LabelMLD.TabIndex = 41
        Me.LabelMLD.Text = "ML下"
        '
        'txtDatf19
        '
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(96, 256)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf19.TabIndex = 42
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf110
        '
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(152, 256)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf110.TabIndex = 43
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(208, 258)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 12)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "kN･m"
        '
        'LabelQL
        '
        Me.LabelQL.AutoSize = True
        Me.LabelQL.Location = New System.Drawing.Point(56, 278)
        Me.LabelQL.Name = "LabelQL"
        Me.LabelQL.Size = New System.Drawing.Size(16, 12)
        Me.LabelQL.TabIndex = 45
        Me.LabelQL.Text = "QL"
        '
        'txtDatf115
        '
        Me.txtDatf115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf115.Location = New System.Drawing.Point(96, 276)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf115.TabIndex = 46
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf116
        '
        Me.txtDatf116.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf116.Location = New System.Drawing.Point(152, 276)
        Me.txtDatf116.Name = "txtDatf116"
        Me.txtDatf116.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf116.TabIndex = 47
        Me.txtDatf116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(208, 278)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 12)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "kN"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 298)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 12)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "地震時"
        '
        'LabelNE
        '
        Me.LabelNE.AutoSize = True
        Me.LabelNE.Location = New System.Drawing.Point(56, 298)
        Me.LabelNE.Name = "LabelNE"
        Me.LabelNE.Size = New System.Drawing.Size(16, 12)
        Me.LabelNE.TabIndex = 50
        Me.LabelNE.Text = "NE"
        '
        'txtDatf15
        '
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(96, 296)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf15.TabIndex = 51
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf16
        '
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(152, 296)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf16.TabIndex = 52
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(208, 298)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 12)
        Me.Label37.TabIndex = 53
        Me.Label37.Text = "kN"
        '
        'LabelMEU
        '
        Me.LabelMEU.AutoSize = True
        Me.LabelMEU.Location = New System.Drawing.Point(56, 318)
        Me.LabelMEU.Name = "LabelMEU"
        Me.LabelMEU.Size = New System.Drawing.Size(28, 12)
        Me.LabelMEU.TabIndex = 54
        Me.LabelMEU.Text = "ME上"
        '
        'txtDatf111
        '
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(96, 316)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf111.TabIndex = 55
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf112
        '
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(152, 316)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf112.TabIndex = 56
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(208, 318)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 12)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "kN･m"
        '
        'LabelMED
        '
        Me.LabelMED.AutoSize = True
        Me.LabelMED.Location = New System.Drawing.Point(56, 338)
        Me.LabelMED.Name = "LabelMED"
        Me.LabelMED.Size = New System.Drawing.Size(28, 12)
        Me.LabelMED.TabIndex = 58
        Me.LabelMED.Text = "ME下"
        '
        'txtDatf113
        '
        Me.txtDatf113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf113.Location = New System.Drawing.Point(96, 336)
        Me.txtDatf113.Name = "txtDatf113"
        Me.txtDatf113.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf113.TabIndex = 59
        Me.txtDatf113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf114
        '
        Me.txtDatf114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf114.Location = New System.Drawing.Point(152, 336)
        Me.txtDatf114.Name = "txtDatf114"
        Me.txtDatf114.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf114.TabIndex = 60
        Me.txtDatf114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(208, 338)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 12)
        Me.Label40.TabIndex = 61
        Me.Label40.Text = "kN･m"
        '
        'LabelQE
        '
        Me.LabelQE.AutoSize = True
        Me.LabelQE.Location = New System.Drawing.Point(56, 358)
        Me.LabelQE.Name = "LabelQE"
        Me.LabelQE.Size = New System.Drawing.Size(16, 12)
        Me.LabelQE.TabIndex = 62
        Me.LabelQE.Text = "QE"
        '
        'txtDatf117
        '
        Me.txtDatf117.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf117.Location = New System.Drawing.Point(96, 356)
        Me.txtDatf117.Name = "txtDatf117"
        Me.txtDatf117.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf117.TabIndex = 63
        Me.txtDatf117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf118
        '
        Me.txtDatf118.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf118.Location = New System.Drawing.Point(152, 356)
        Me.txtDatf118.Name = "txtDatf118"
        Me.txtDatf118.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf118.TabIndex = 64
        Me.txtDatf118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(208, 358)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 12)
        Me.Label41.TabIndex = 65
        Me.Label41.Text = "kN"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 8)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(86, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "角形鋼管・鋼管"
        '
        'chkCon
        '
        Me.chkCon.AutoSize = True
        Me.chkCon.Location = New System.Drawing.Point(16, 28)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.Size = New System.Drawing.Size(114, 16)
        Me.chkCon.TabIndex = 1
        Me.chkCon.Text = "充填コンクリート"
        Me.chkCon.UseVisualStyleBackColor = True
        '
        'LabelFc
        '
        Me.LabelFc.AutoSize = True
        Me.LabelFc.Location = New System.Drawing.Point(160, 30)
        Me.LabelFc.Name = "LabelFc"
        Me.LabelFc.Size = New System.Drawing.Size(16, 12)
        Me.LabelFc.TabIndex = 2
        Me.LabelFc.Text = "Fc"
        '
        'txtFc
        '
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(184, 26)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(52, 19)
        Me.txtFc.TabIndex = 3
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelFc1
        '
        Me.LabelFc1.AutoSize = True
        Me.LabelFc1.Location = New System.Drawing.Point(240, 30)
        Me.LabelFc1.Name = "LabelFc1"
        Me.LabelFc1.Size = New System.Drawing.Size(37, 12)
        Me.LabelFc1.TabIndex = 4
        Me.LabelFc1.Text = "N/mm2"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(98, 12)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "冷間成形角形鋼管"
        '
        'chkReikan
        '
        Me.chkReikan.AutoSize = True
        Me.chkReikan.Location = New System.Drawing.Point(16, 76)
        Me.chkReikan.Name = "chkReikan"
        Me.chkReikan.Size = New System.Drawing.Size(114, 16)
        Me.chkReikan.TabIndex = 6
        Me.chkReikan.Text = "冷間成形角形鋼管"
        Me.chkReikan.UseVisualStyleBackColor = True
        '
        'LabelSvf12
        '
        Me.LabelSvf12.AutoSize = True
        Me.LabelSvf12.Location = New System.Drawing.Point(160, 78)
        Me.LabelSvf12.Name = "LabelSvf12"
        Me.LabelSvf12.Size = New System.Drawing.Size(98, 12)
        Me.LabelSvf12.TabIndex = 7
        Me.LabelSvf12.Text = "地震時応力割増率"
        '
        'txtSvf12
        '
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(264, 74)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(44, 19)
        Me.txtSvf12.TabIndex = 8
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(312, 78)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 12)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "(1.0以上)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 104)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 12)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "H形鋼・BH"
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(16, 124)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(174, 16)
        Me.chkWeb.TabIndex = 11
        Me.chkWeb.Text = "ウェブの曲げ耐力を考慮する"
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'LabelSvf11
        '
        Me.LabelSvf11.AutoSize = True
        Me.LabelSvf11.Location = New System.Drawing.Point(216, 126)
        Me.LabelSvf11.Name = "LabelSvf11"
        Me.LabelSvf11.Size = New System.Drawing.Size(86, 12)
        Me.LabelSvf11.TabIndex = 12
        Me.LabelSvf11.Text = "ウェブの有効率"
        '
        'txtSvf11
        '
        Me.txtSvf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf11.Location = New System.Drawing.Point(308, 122)
        Me.txtSvf11.Name = "txtSvf11"
        Me.txtSvf11.Size = New System.Drawing.Size(44, 19)
        Me.txtSvf11.TabIndex = 13
        Me.txtSvf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(356, 126)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 12)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "(1.0以下)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 152)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 12)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = "つづり材 (2C)"
        '
        'LabelL1
        '
        Me.LabelL1.AutoSize = True
        Me.LabelL1.Location = New System.Drawing.Point(16, 174)
        Me.LabelL1.Name = "LabelL1"
        Me.LabelL1.Size = New System.Drawing.Size(47, 12)
        Me.LabelL1.TabIndex = 16
        Me.LabelL1.Text = "間隔 l1"
        '
        'txtDati0
        '
        Me.txtDati0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati0.Location = New System.Drawing.Point(72, 170)
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(52, 19)
        Me.txtDati0.TabIndex = 17
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(128, 174)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 12)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "mm"
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(168, 174)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(40, 12)
        Me.LabelT.TabIndex = 19
        Me.LabelT.Text = "厚さ t"
        '
        'txtDati1
        '
        Me.txtDati1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati1.Location = New System.Drawing.Point(216, 170)
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(52, 19)
        Me.txtDati1.TabIndex = 20
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(272, 174)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 12)
        Me.Label49.TabIndex = 21
        Me.Label49.Text = "mm"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 200)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(50, 12)
        Me.Label50.TabIndex = 22
        Me.Label50.Text = "計算条件"
        '
        'chk2jiku
        '
        Me.chk2jiku.AutoSize = True
        Me.chk2jiku.Location = New System.Drawing.Point(16, 220)
        Me.chk2jiku.Name = "chk2jiku"
        Me.chk2jiku.Size = New System.Drawing.Size(126, 16)
        Me.chk2jiku.TabIndex = 23
        Me.chk2jiku.Text = "二軸曲げを考慮する"
        Me.chk2jiku.UseVisualStyleBackColor = True
        '
        'chkSnow
        '
        Me.chkSnow.AutoSize = True
        Me.chkSnow.Location = New System.Drawing.Point(16, 240)
        Me.chkSnow.Name = "chkSnow"
        Me.chkSnow.Size = New System.Drawing.Size(195, 16)
        Me.chkSnow.TabIndex = 24
        Me.chkSnow.Text = "長期を短期扱いとする (積雪時)"
        Me.chkSnow.UseVisualStyleBackColor = True
        '
        'chkKyokuritsu
        '
        Me.chkKyokuritsu.AutoSize = True
        Me.chkKyokuritsu.Location = New System.Drawing.Point(16, 260)
        Me.chkKyokuritsu.Name = "chkKyokuritsu"
        Me.chkKyokuritsu.Size = New System.Drawing.Size(135, 16)
        Me.chkKyokuritsu.TabIndex = 25
        Me.chkKyokuritsu.Text = "fbのCは複曲率とする"
        Me.chkKyokuritsu.UseVisualStyleBackColor = True
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Location = New System.Drawing.Point(16, 280)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(152, 16)
        Me.chkFb.TabIndex = 26
        Me.chkFb.Text = "fbを旧規準の式で求める"
        Me.chkFb.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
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
        Me.ClientSize = New System.Drawing.Size(732, 484)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkShowGraph)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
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
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
