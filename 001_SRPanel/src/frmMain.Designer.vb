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
        Me.Label36 = New System.Windows.Forms.Label
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.chkCon = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtDatf110 = New System.Windows.Forms.TextBox
        Me.txtDatf111 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkMu = New System.Windows.Forms.CheckBox
        Me.chkOpt0 = New System.Windows.Forms.CheckBox
        Me.chkOpt2 = New System.Windows.Forms.CheckBox
        Me.chkOpt1 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.LabelDtC = New System.Windows.Forms.Label
        Me.LabelBC = New System.Windows.Forms.Label
        Me.LabelDC = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtHoop = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboMemb0 = New System.Windows.Forms.ComboBox
        Me.LabelMM0 = New System.Windows.Forms.Label
        Me.LabelX03 = New System.Windows.Forms.Label
        Me.LabelX02 = New System.Windows.Forms.Label
        Me.LabelX01 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.LabelSize0 = New System.Windows.Forms.Label
        Me.cboShape0 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDatf112 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabelBG = New System.Windows.Forms.Label
        Me.LabelDG = New System.Windows.Forms.Label
        Me.LabelDtG = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chkSbeam = New System.Windows.Forms.CheckBox
        Me.LabelX12 = New System.Windows.Forms.Label
        Me.LabelX11 = New System.Windows.Forms.Label
        Me.txtDatf27 = New System.Windows.Forms.TextBox
        Me.txtDatf26 = New System.Windows.Forms.TextBox
        Me.txtDatf25 = New System.Windows.Forms.TextBox
        Me.txtDatf24 = New System.Windows.Forms.TextBox
        Me.cboShape1 = New System.Windows.Forms.ComboBox
        Me.cboMemb1 = New System.Windows.Forms.ComboBox
        Me.LabelMM1 = New System.Windows.Forms.Label
        Me.LabelX13 = New System.Windows.Forms.Label
        Me.LabelSize1 = New System.Windows.Forms.Label
        Me.txtDatf116 = New System.Windows.Forms.TextBox
        Me.txtDatf115 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabelMm = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LabelML = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.LabelME = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboPanel = New System.Windows.Forms.ComboBox
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        CType(Me.txtHoop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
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
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(36, 232)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label38)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label40)
        Me.PanelResult.Location = New System.Drawing.Point(24, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(246, 140)
        Me.PanelResult.TabIndex = 2
        '
        'lblResf5
        '
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(188, 60)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(52, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf4
        '
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(188, 36)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(52, 16)
        Me.lblResf4.TabIndex = 18
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf3
        '
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(108, 112)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(70, 16)
        Me.lblResf3.TabIndex = 18
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(56, 112)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 17
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(28, 114)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(23, 14)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "Mu"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(12, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(126, 12)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "曲げに換算した終局耐力"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(22, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 12)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "短期応力によるもの"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(24, 36)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 12)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "長期応力によるもの"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(12, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(93, 12)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "パネルの必要板厚"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(136, 60)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 11
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(136, 36)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 10
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(108, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(23, 12)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "mm"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(140, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 12)
        Me.Label40.TabIndex = 75
        Me.Label40.Text = "kN・m"
        '
        'chkCon
        '
        Me.chkCon.Location = New System.Drawing.Point(256, 488)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.Size = New System.Drawing.Size(116, 20)
        Me.chkCon.TabIndex = 90
        Me.chkCon.Text = "軽量コンクリート"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(54, 9)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(286, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "表題"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(216, 464)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 86
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(96, 40)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf110.TabIndex = 4
        Me.txtDatf110.Text = "Datf10"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf111
        '
        Me.txtDatf111.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(216, 40)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf111.TabIndex = 7
        Me.txtDatf111.Text = "Datf11"
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(172, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "上の階"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(52, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "下の階"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(144, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "m"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(264, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "m"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "階高"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "接合部の形状"
        '
        'chkMu
        '
        Me.chkMu.Location = New System.Drawing.Point(96, 92)
        Me.chkMu.Name = "chkMu"
        Me.chkMu.Size = New System.Drawing.Size(132, 20)
        Me.chkMu.TabIndex = 14
        Me.chkMu.Text = "終局時の検討を行う"
        '
        'chkOpt0
        '
        Me.chkOpt0.Location = New System.Drawing.Point(304, 68)
        Me.chkOpt0.Name = "chkOpt0"
        Me.chkOpt0.Size = New System.Drawing.Size(100, 20)
        Me.chkOpt0.TabIndex = 12
        Me.chkOpt0.Text = "上部に柱がある"
        '
        'chkOpt2
        '
        Me.chkOpt2.Location = New System.Drawing.Point(200, 68)
        Me.chkOpt2.Name = "chkOpt2"
        Me.chkOpt2.Size = New System.Drawing.Size(100, 20)
        Me.chkOpt2.TabIndex = 11
        Me.chkOpt2.Text = "右側に梁がある"
        '
        'chkOpt1
        '
        Me.chkOpt1.Location = New System.Drawing.Point(96, 68)
        Me.chkOpt1.Name = "chkOpt1"
        Me.chkOpt1.Size = New System.Drawing.Size(100, 20)
        Me.chkOpt1.TabIndex = 10
        Me.chkOpt1.Text = "左側に梁がある"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(72, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 12)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "接合部内のHOOP径 間隔"
        '
        'LabelDtC
        '
        Me.LabelDtC.AutoSize = True
        Me.LabelDtC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDtC.Location = New System.Drawing.Point(272, 124)
        Me.LabelDtC.Name = "LabelDtC"
        Me.LabelDtC.Size = New System.Drawing.Size(19, 14)
        Me.LabelDtC.TabIndex = 22
        Me.LabelDtC.Text = "dt"
        '
        'LabelBC
        '
        Me.LabelBC.AutoSize = True
        Me.LabelBC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBC.Location = New System.Drawing.Point(76, 124)
        Me.LabelBC.Name = "LabelBC"
        Me.LabelBC.Size = New System.Drawing.Size(14, 14)
        Me.LabelBC.TabIndex = 16
        Me.LabelBC.Text = "B"
        '
        'LabelDC
        '
        Me.LabelDC.AutoSize = True
        Me.LabelDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDC.Location = New System.Drawing.Point(176, 124)
        Me.LabelDC.Name = "LabelDC"
        Me.LabelDC.Size = New System.Drawing.Size(15, 14)
        Me.LabelDC.TabIndex = 19
        Me.LabelDC.Text = "D"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(96, 120)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 17
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(196, 120)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 20
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(144, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(244, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "mm"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(296, 120)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf12.TabIndex = 23
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(344, 124)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 12)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "mm"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(216, 148)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(60, 22)
        Me.cboBar2.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(280, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 12)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "@"
        '
        'txtHoop
        '
        Me.txtHoop.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoop.Location = New System.Drawing.Point(296, 148)
        Me.txtHoop.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtHoop.Name = "txtHoop"
        Me.txtHoop.Size = New System.Drawing.Size(52, 22)
        Me.txtHoop.TabIndex = 28
        Me.txtHoop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoop.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "柱の断面"
        '
        'cboMemb0
        '
        Me.cboMemb0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb0.Location = New System.Drawing.Point(184, 176)
        Me.cboMemb0.Name = "cboMemb0"
        Me.cboMemb0.Size = New System.Drawing.Size(180, 22)
        Me.cboMemb0.TabIndex = 31
        Me.cboMemb0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(348, 208)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 40
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(284, 208)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 38
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(220, 208)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 36
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(156, 208)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 34
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(300, 204)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf23.TabIndex = 39
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(236, 204)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf22.TabIndex = 37
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(108, 204)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf20.TabIndex = 33
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(172, 204)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf21.TabIndex = 35
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(72, 208)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 32
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(108, 176)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(68, 20)
        Me.cboShape0.TabIndex = 30
        Me.cboShape0.Tag = "0"
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(368, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 12)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "mm"
        '
        'txtDatf112
        '
        Me.txtDatf112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf112.Location = New System.Drawing.Point(320, 232)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf112.TabIndex = 43
        Me.txtDatf112.Text = "Datf112"
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(72, 236)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 12)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "接合部パネルの板厚"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 12)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "梁の断面"
        '
        'LabelBG
        '
        Me.LabelBG.AutoSize = True
        Me.LabelBG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBG.Location = New System.Drawing.Point(76, 292)
        Me.LabelBG.Name = "LabelBG"
        Me.LabelBG.Size = New System.Drawing.Size(14, 14)
        Me.LabelBG.TabIndex = 47
        Me.LabelBG.Text = "B"
        '
        'LabelDG
        '
        Me.LabelDG.AutoSize = True
        Me.LabelDG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDG.Location = New System.Drawing.Point(176, 292)
        Me.LabelDG.Name = "LabelDG"
        Me.LabelDG.Size = New System.Drawing.Size(15, 14)
        Me.LabelDG.TabIndex = 50
        Me.LabelDG.Text = "D"
        '
        'LabelDtG
        '
        Me.LabelDtG.AutoSize = True
        Me.LabelDtG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDtG.Location = New System.Drawing.Point(272, 292)
        Me.LabelDtG.Name = "LabelDtG"
        Me.LabelDtG.Size = New System.Drawing.Size(19, 14)
        Me.LabelDtG.TabIndex = 53
        Me.LabelDtG.Text = "dt"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(96, 288)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf13.TabIndex = 48
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(196, 288)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf14.TabIndex = 51
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(296, 288)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf15.TabIndex = 54
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(144, 292)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 12)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "mm"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(244, 292)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "mm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(344, 292)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 12)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "mm"
        '
        'chkSbeam
        '
        Me.chkSbeam.Location = New System.Drawing.Point(76, 260)
        Me.chkSbeam.Name = "chkSbeam"
        Me.chkSbeam.Size = New System.Drawing.Size(92, 20)
        Me.chkSbeam.TabIndex = 46
        Me.chkSbeam.Text = "純鉄骨梁"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(220, 352)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 63
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(156, 352)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 61
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(300, 348)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf27.TabIndex = 66
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(236, 348)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf26.TabIndex = 64
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(172, 348)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf25.TabIndex = 62
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(108, 348)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf24.TabIndex = 60
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(108, 320)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(68, 20)
        Me.cboShape1.TabIndex = 57
        Me.cboShape1.Tag = "1"
        '
        'cboMemb1
        '
        Me.cboMemb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb1.Location = New System.Drawing.Point(184, 320)
        Me.cboMemb1.Name = "cboMemb1"
        Me.cboMemb1.Size = New System.Drawing.Size(180, 22)
        Me.cboMemb1.TabIndex = 58
        Me.cboMemb1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(348, 352)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 67
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(284, 352)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 65
        Me.LabelX13.Text = "x"
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(72, 352)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 59
        Me.LabelSize1.Text = "BH -"
        '
        'txtDatf116
        '
        Me.txtDatf116.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf116.Location = New System.Drawing.Point(264, 428)
        Me.txtDatf116.Name = "txtDatf116"
        Me.txtDatf116.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf116.TabIndex = 82
        Me.txtDatf116.Text = "Datf116"
        Me.txtDatf116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf115
        '
        Me.txtDatf115.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf115.Location = New System.Drawing.Point(264, 400)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf115.TabIndex = 78
        Me.txtDatf115.Text = "Datf115"
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(296, 382)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 12)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "kN・m"
        '
        'LabelMm
        '
        Me.LabelMm.AutoSize = True
        Me.LabelMm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMm.Location = New System.Drawing.Point(268, 380)
        Me.LabelMm.Name = "LabelMm"
        Me.LabelMm.Size = New System.Drawing.Size(26, 14)
        Me.LabelMm.TabIndex = 73
        Me.LabelMm.Text = "Mm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(72, 432)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(51, 12)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "右側の梁"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(72, 404)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 12)
        Me.Label26.TabIndex = 75
        Me.Label26.Text = "左側の梁"
        '
        'LabelML
        '
        Me.LabelML.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelML.Location = New System.Drawing.Point(132, 380)
        Me.LabelML.Name = "LabelML"
        Me.LabelML.Size = New System.Drawing.Size(20, 16)
        Me.LabelML.TabIndex = 69
        Me.LabelML.Text = "ML"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(128, 400)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 76
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(128, 428)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 80
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(196, 400)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf18.TabIndex = 77
        Me.txtDatf18.Text = "Datf8"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(196, 428)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf19.TabIndex = 81
        Me.txtDatf19.Text = "Datf9"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelME
        '
        Me.LabelME.AutoSize = True
        Me.LabelME.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelME.Location = New System.Drawing.Point(200, 380)
        Me.LabelME.Name = "LabelME"
        Me.LabelME.Size = New System.Drawing.Size(23, 14)
        Me.LabelME.TabIndex = 71
        Me.LabelME.Text = "ME"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(152, 382)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 12)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "kN・m"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(224, 382)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 12)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "kN・m"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 380)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 12)
        Me.Label17.TabIndex = 68
        Me.Label17.Text = "梁の曲げ応力"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 465)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 12)
        Me.Label18.TabIndex = 83
        Me.Label18.Text = "使用材料"
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(116, 460)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(84, 22)
        Me.cboSteelMat0.TabIndex = 85
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(72, 464)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "鋼材"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(204, 493)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 12)
        Me.Label21.TabIndex = 89
        Me.Label21.Text = "N/mm2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(72, 492)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 14)
        Me.Label23.TabIndex = 87
        Me.Label23.Text = "コンクリート Fc"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkCon)
        Me.Panel2.Controls.Add(Me.LinkBarMat)
        Me.Panel2.Controls.Add(Me.cboSteelMat0)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.cboPanel)
        Me.Panel2.Controls.Add(Me.txtFc)
        Me.Panel2.Controls.Add(Me.txtDatf116)
        Me.Panel2.Controls.Add(Me.txtTitle)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.LabelMm)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtDatf115)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.LabelME)
        Me.Panel2.Controls.Add(Me.LabelML)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.chkMu)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtDatf19)
        Me.Panel2.Controls.Add(Me.txtDatf17)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtDatf111)
        Me.Panel2.Controls.Add(Me.txtDatf110)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.txtDatf16)
        Me.Panel2.Controls.Add(Me.txtDatf18)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.chkOpt2)
        Me.Panel2.Controls.Add(Me.chkOpt1)
        Me.Panel2.Controls.Add(Me.chkSbeam)
        Me.Panel2.Controls.Add(Me.LabelX12)
        Me.Panel2.Controls.Add(Me.chkOpt0)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.LabelX11)
        Me.Panel2.Controls.Add(Me.cboMemb0)
        Me.Panel2.Controls.Add(Me.txtDatf27)
        Me.Panel2.Controls.Add(Me.txtDatf26)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtDatf25)
        Me.Panel2.Controls.Add(Me.txtHoop)
        Me.Panel2.Controls.Add(Me.txtDatf24)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.cboShape1)
        Me.Panel2.Controls.Add(Me.cboBar2)
        Me.Panel2.Controls.Add(Me.cboMemb1)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.LabelMM1)
        Me.Panel2.Controls.Add(Me.txtDatf12)
        Me.Panel2.Controls.Add(Me.LabelX13)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.LabelSize1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtDatf11)
        Me.Panel2.Controls.Add(Me.txtDatf10)
        Me.Panel2.Controls.Add(Me.LabelBG)
        Me.Panel2.Controls.Add(Me.LabelDC)
        Me.Panel2.Controls.Add(Me.LabelDG)
        Me.Panel2.Controls.Add(Me.LabelBC)
        Me.Panel2.Controls.Add(Me.LabelDtG)
        Me.Panel2.Controls.Add(Me.LabelDtC)
        Me.Panel2.Controls.Add(Me.txtDatf13)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txtDatf14)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.txtDatf15)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.cboShape0)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.LabelSize0)
        Me.Panel2.Controls.Add(Me.txtDatf21)
        Me.Panel2.Controls.Add(Me.txtDatf20)
        Me.Panel2.Controls.Add(Me.txtDatf22)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtDatf23)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.LabelX01)
        Me.Panel2.Controls.Add(Me.txtDatf112)
        Me.Panel2.Controls.Add(Me.LabelX02)
        Me.Panel2.Controls.Add(Me.LabelX03)
        Me.Panel2.Controls.Add(Me.LabelMM0)
        Me.Panel2.Location = New System.Drawing.Point(292, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(416, 516)
        Me.Panel2.TabIndex = 0
        '
        'cboPanel
        '
        Me.cboPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPanel.FormattingEnabled = True
        Me.cboPanel.Items.AddRange(New Object() {"柱のウェブ厚に同じ", "右の値"})
        Me.cboPanel.Location = New System.Drawing.Point(184, 232)
        Me.cboPanel.Name = "cboPanel"
        Me.cboPanel.Size = New System.Drawing.Size(124, 20)
        Me.cboPanel.TabIndex = 42
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.Location = New System.Drawing.Point(156, 488)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 88
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 12)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "計算の制御"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(72, 324)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "鉄骨"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(72, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "鉄骨"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(36, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "計算結果"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(76, 232)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(208, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 578)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label41)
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
        CType(Me.txtHoop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
