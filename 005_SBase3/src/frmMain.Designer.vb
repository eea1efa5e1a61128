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
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radPos1 = New System.Windows.Forms.RadioButton
        Me.radPos0 = New System.Windows.Forms.RadioButton
        Me.cboBarMat = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.LabelFc = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboSteelMat = New System.Windows.Forms.ComboBox
        Me.LabelSteelMat = New System.Windows.Forms.Label
        Me.txtDati3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.LabelMS = New System.Windows.Forms.Label
        Me.LabelNE = New System.Windows.Forms.Label
        Me.LabelNL = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.cboBar = New System.Windows.Forms.ComboBox
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDati4 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.txtDati2 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSection = New System.Windows.Forms.Label
        Me.cboMemb = New System.Windows.Forms.ComboBox
        Me.LabelMM0 = New System.Windows.Forms.Label
        Me.LabelX03 = New System.Windows.Forms.Label
        Me.LabelX02 = New System.Windows.Forms.Label
        Me.LabelX01 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.LabelSize = New System.Windows.Forms.Label
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDatf110 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblWarning.Location = New System.Drawing.Point(60, 348)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(244, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 348)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label41)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.Label58)
        Me.PanelResult.Controls.Add(Me.Label51)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label54)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.Label44)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.Label66)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label57)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label55)
        Me.PanelResult.Controls.Add(Me.Label53)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(12, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(292, 256)
        Me.PanelResult.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(176, 52)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(18, 14)
        Me.Label41.TabIndex = 65
        Me.Label41.Text = "fB"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(196, 54)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(43, 12)
        Me.Label52.TabIndex = 64
        Me.Label52.Text = "N/mm2"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(140, 228)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 12)
        Me.Label58.TabIndex = 64
        Me.Label58.Text = "mm"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(92, 72)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 12)
        Me.Label51.TabIndex = 64
        Me.Label51.Text = "mm"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(176, 144)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 12)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "kN"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(164, 96)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(33, 12)
        Me.Label54.TabIndex = 64
        Me.Label54.Text = "kN･m"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(92, 54)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, 12)
        Me.Label50.TabIndex = 64
        Me.Label50.Text = "kN･m"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(68, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(21, 14)
        Me.Label42.TabIndex = 64
        Me.Label42.Text = "be"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(60, 52)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(28, 14)
        Me.Label43.TabIndex = 63
        Me.Label43.Text = "sMo"
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.Transparent
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(72, 164)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(116, 16)
        Me.lblResf8.TabIndex = 62
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(20, 28)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(34, 14)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "bh ="
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(20, 164)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 60
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(72, 116)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(112, 16)
        Me.lblResf6.TabIndex = 59
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(12, 228)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(122, 12)
        Me.Label45.TabIndex = 58
        Me.Label45.Text = "ために必要な埋込み長さ"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(20, 116)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 57
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(108, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(112, 14)
        Me.Label66.TabIndex = 56
        Me.Label66.Text = "( bh > sDd/be・fB )"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(8, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(94, 12)
        Me.Label46.TabIndex = 56
        Me.Label46.Text = "埋込み長さの判別"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(12, 188)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(41, 12)
        Me.Label57.TabIndex = 55
        Me.Label57.Text = "参考値"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(12, 208)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(256, 13)
        Me.Label47.TabIndex = 55
        Me.Label47.Text = "柱の両端降伏時にベース下面の設計曲げを 0 にする"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(204, 142)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(36, 14)
        Me.Label55.TabIndex = 54
        Me.Label55.Text = "> QS"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(204, 94)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 14)
        Me.Label53.TabIndex = 54
        Me.Label53.Text = "> MS"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(12, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 12)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "ベースプレート下面の曲げ耐力"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(12, 144)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(160, 12)
        Me.Label49.TabIndex = 53
        Me.Label49.Text = "ベースプレート下面のせん断耐力"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.Transparent
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(56, 28)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(176, 16)
        Me.lblResf4.TabIndex = 52
        Me.lblResf4.Text = "4"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(244, 50)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 51
        Me.lblResf3.Text = "3"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(132, 70)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 50
        Me.lblResf2.Text = "2"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(132, 50)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 49
        Me.lblResf1.Text = "1"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(176, 226)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 48
        Me.lblResf0.Text = "0"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 9)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(292, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "表題"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Controls.Add(Me.cboBarMat)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.LabelFc)
        Me.Panel7.Controls.Add(Me.txtFc)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.cboSteelMat)
        Me.Panel7.Controls.Add(Me.LabelSteelMat)
        Me.Panel7.Controls.Add(Me.txtDati3)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.LabelQS)
        Me.Panel7.Controls.Add(Me.LabelMS)
        Me.Panel7.Controls.Add(Me.LabelNE)
        Me.Panel7.Controls.Add(Me.LabelNL)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.txtDatf15)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.txtDatf13)
        Me.Panel7.Controls.Add(Me.txtDatf14)
        Me.Panel7.Controls.Add(Me.txtDatf12)
        Me.Panel7.Controls.Add(Me.cboBar)
        Me.Panel7.Controls.Add(Me.txtDatf10)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.txtDatf11)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.txtDati4)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.txtDati1)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.txtDati0)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.txtDatf17)
        Me.Panel7.Controls.Add(Me.txtDatf18)
        Me.Panel7.Controls.Add(Me.txtDatf19)
        Me.Panel7.Controls.Add(Me.txtDati2)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.Label39)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.lblSection)
        Me.Panel7.Controls.Add(Me.cboMemb)
        Me.Panel7.Controls.Add(Me.LabelMM0)
        Me.Panel7.Controls.Add(Me.LabelX03)
        Me.Panel7.Controls.Add(Me.LabelX02)
        Me.Panel7.Controls.Add(Me.LabelX01)
        Me.Panel7.Controls.Add(Me.txtDatf23)
        Me.Panel7.Controls.Add(Me.txtDatf22)
        Me.Panel7.Controls.Add(Me.txtDatf21)
        Me.Panel7.Controls.Add(Me.txtDatf20)
        Me.Panel7.Controls.Add(Me.LabelSize)
        Me.Panel7.Controls.Add(Me.cboShape)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.txtDatf110)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.txtDatf16)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.txtTitle)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Location = New System.Drawing.Point(324, 56)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(384, 484)
        Me.Panel7.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radPos1)
        Me.Panel2.Controls.Add(Me.radPos0)
        Me.Panel2.Location = New System.Drawing.Point(136, 140)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(120, 24)
        Me.Panel2.TabIndex = 22
        '
        'radPos1
        '
        Me.radPos1.AutoSize = True
        Me.radPos1.Location = New System.Drawing.Point(60, 4)
        Me.radPos1.Name = "radPos1"
        Me.radPos1.Size = New System.Drawing.Size(47, 16)
        Me.radPos1.TabIndex = 1
        Me.radPos1.TabStop = True
        Me.radPos1.Text = "側柱"
        Me.radPos1.UseVisualStyleBackColor = True
        '
        'radPos0
        '
        Me.radPos0.AutoSize = True
        Me.radPos0.Location = New System.Drawing.Point(4, 4)
        Me.radPos0.Name = "radPos0"
        Me.radPos0.Size = New System.Drawing.Size(47, 16)
        Me.radPos0.TabIndex = 0
        Me.radPos0.TabStop = True
        Me.radPos0.Text = "中柱"
        Me.radPos0.UseVisualStyleBackColor = True
        '
        'cboBarMat
        '
        Me.cboBarMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarMat.Items.AddRange(New Object() {"SD295", "SD345", "SD390"})
        Me.cboBarMat.Location = New System.Drawing.Point(252, 400)
        Me.cboBarMat.Name = "cboBarMat"
        Me.cboBarMat.Size = New System.Drawing.Size(76, 22)
        Me.cboBarMat.TabIndex = 72
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(224, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 12)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "@"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(212, 404)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 12)
        Me.Label29.TabIndex = 71
        Me.Label29.Text = "HOOP"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(224, 432)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 16)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "N/mm2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(76, 432)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 12)
        Me.Label32.TabIndex = 73
        Me.Label32.Text = "アンカーボルト F値"
        '
        'LabelFc
        '
        Me.LabelFc.AutoSize = True
        Me.LabelFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFc.Location = New System.Drawing.Point(76, 460)
        Me.LabelFc.Name = "LabelFc"
        Me.LabelFc.Size = New System.Drawing.Size(73, 14)
        Me.LabelFc.TabIndex = 76
        Me.LabelFc.Text = "コンクリート Fc"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(176, 456)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 77
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(224, 460)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 12)
        Me.Label33.TabIndex = 78
        Me.Label33.Text = "N/mm2"
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat.Location = New System.Drawing.Point(124, 400)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(76, 22)
        Me.cboSteelMat.TabIndex = 70
        '
        'LabelSteelMat
        '
        Me.LabelSteelMat.AutoSize = True
        Me.LabelSteelMat.Location = New System.Drawing.Point(76, 404)
        Me.LabelSteelMat.Name = "LabelSteelMat"
        Me.LabelSteelMat.Size = New System.Drawing.Size(41, 12)
        Me.LabelSteelMat.TabIndex = 69
        Me.LabelSteelMat.Text = "柱鉄骨"
        Me.LabelSteelMat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati3.Location = New System.Drawing.Point(176, 428)
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(44, 22)
        Me.txtDati3.TabIndex = 74
        Me.txtDati3.Text = "Dati3"
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(296, 372)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 12)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "kN"
        '
        'LabelQS
        '
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.Location = New System.Drawing.Point(216, 372)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(24, 20)
        Me.LabelQS.TabIndex = 65
        Me.LabelQS.Text = "QS"
        '
        'LabelMS
        '
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.Location = New System.Drawing.Point(96, 372)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(24, 16)
        Me.LabelMS.TabIndex = 62
        Me.LabelMS.Text = "MS"
        '
        'LabelNE
        '
        Me.LabelNE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNE.Location = New System.Drawing.Point(216, 344)
        Me.LabelNE.Name = "LabelNE"
        Me.LabelNE.Size = New System.Drawing.Size(20, 16)
        Me.LabelNE.TabIndex = 59
        Me.LabelNE.Text = "NE"
        '
        'LabelNL
        '
        Me.LabelNL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNL.Location = New System.Drawing.Point(96, 344)
        Me.LabelNL.Name = "LabelNL"
        Me.LabelNL.Size = New System.Drawing.Size(20, 16)
        Me.LabelNL.TabIndex = 56
        Me.LabelNL.Text = "NL"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(296, 344)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 12)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "kN"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(244, 368)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf15.TabIndex = 66
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(176, 344)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 12)
        Me.Label37.TabIndex = 58
        Me.Label37.Text = "kN"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(176, 372)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 12)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "kN・m"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(244, 340)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 60
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(124, 368)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf14.TabIndex = 63
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(124, 340)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 57
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBar
        '
        Me.cboBar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar.Items.AddRange(New Object() {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.cboBar.Location = New System.Drawing.Point(164, 308)
        Me.cboBar.Name = "cboBar"
        Me.cboBar.Size = New System.Drawing.Size(56, 22)
        Me.cboBar.TabIndex = 51
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(128, 260)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 44
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(180, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "mm"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(244, 260)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 47
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(96, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "幅"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(212, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 12)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "せい"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(296, 264)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 12)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "mm"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(48, 148)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 12)
        Me.Label40.TabIndex = 21
        Me.Label40.Text = "中柱・側柱の別"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(92, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 12)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "HOOP径 @ 間隔"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(184, 288)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 12)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "側柱の場合のみ"
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati4.Location = New System.Drawing.Point(244, 308)
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(48, 22)
        Me.txtDati4.TabIndex = 53
        Me.txtDati4.Text = "Dati4"
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(300, 312)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 12)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "mm"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(180, 204)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "mm"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(180, 232)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 16)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "mm"
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(312, 228)
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(44, 22)
        Me.txtDati1.TabIndex = 40
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(236, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 12)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "全ボルト本数"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(312, 200)
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(44, 22)
        Me.txtDati0.TabIndex = 38
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(212, 204)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 12)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "引張側ボルト本数"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(92, 232)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "間隔"
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(292, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "mm"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(180, 176)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "mm"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(212, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 12)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "せい"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(96, 176)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "幅"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(96, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "径"
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(128, 172)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 25
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(244, 172)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf18.TabIndex = 28
        Me.txtDatf18.Text = "Datf8"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(128, 228)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf19.TabIndex = 35
        Me.txtDatf19.Text = "Datf9"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati2.Location = New System.Drawing.Point(128, 200)
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(48, 22)
        Me.txtDati2.TabIndex = 32
        Me.txtDati2.Text = "Dati2"
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 404)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 12)
        Me.Label34.TabIndex = 68
        Me.Label34.Text = "使用材料"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 344)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 12)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "設計応力"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 280)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 13)
        Me.Label39.TabIndex = 42
        Me.Label39.Text = "RC 断面"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 264)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 12)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "埋込み部の"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 204)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "アンカーボルト"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "ベースプレート"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "柱材"
        '
        'lblSection
        '
        Me.lblSection.Location = New System.Drawing.Point(88, 96)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(252, 16)
        Me.lblSection.TabIndex = 14
        Me.lblSection.Text = "Section"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb.Location = New System.Drawing.Point(124, 40)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(180, 22)
        Me.cboMemb.TabIndex = 4
        Me.cboMemb.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(344, 72)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 13
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(276, 72)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 11
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(208, 72)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 9
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(140, 72)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 7
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(292, 68)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 12
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(224, 68)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 10
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(156, 68)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 8
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(88, 68)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 6
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize
        '
        Me.LabelSize.AutoSize = True
        Me.LabelSize.Location = New System.Drawing.Point(48, 72)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(29, 12)
        Me.LabelSize.TabIndex = 5
        Me.LabelSize.Text = "寸法"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "□", "○", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(48, 40)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(68, 20)
        Me.cboShape.TabIndex = 3
        Me.cboShape.Tag = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(48, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "埋込み長さ bh"
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(128, 116)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf110.TabIndex = 16
        Me.txtDatf110.Text = "Datf10"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(180, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 12)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "mm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(208, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "柱の内のり高さ"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(292, 116)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 19
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(344, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "m"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(20, 60)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(57, 12)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "計算結果"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 380)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 130)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(188, 472)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 14)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "B"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(208, 474)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(92, 12)
        Me.Label61.TabIndex = 9
        Me.Label61.Text = "ベースプレートの幅"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(188, 492)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(16, 14)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = "D"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(208, 494)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 12)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "ベースプレートのせい"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(188, 512)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(15, 14)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "d"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(208, 514)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(104, 12)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "アンカーボルトの間隔"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 548)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label59)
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
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
