Option Strict Off
Option Explicit On
Partial Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.LinkSelectBar = New System.Windows.Forms.LinkLabel()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PanelResult = New System.Windows.Forms.Panel()
        Me.lblResf37 = New System.Windows.Forms.Label()
        Me.lblResf36 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageInp1 = New System.Windows.Forms.TabPage()
        Me.radLoad1 = New System.Windows.Forms.RadioButton()
        Me.radLoad0 = New System.Windows.Forms.RadioButton()
        Me.LinkDefBar = New System.Windows.Forms.LinkLabel()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.cboBound = New System.Windows.Forms.ComboBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboBarKei3 = New System.Windows.Forms.ComboBox()
        Me.txtDatf7 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboBarPitch1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtGamma = New System.Windows.Forms.TextBox()
        Me.cboBarKei2 = New System.Windows.Forms.ComboBox()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtDatf6 = New System.Windows.Forms.TextBox()
        Me.cboBarPitch2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboBarKei1 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch3 = New System.Windows.Forms.ComboBox()
        Me.cboBarKei0 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboBarPitch0 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatf5 = New System.Windows.Forms.TextBox()
        Me.txtDatf4 = New System.Windows.Forms.TextBox()
        Me.txtDatf3 = New System.Windows.Forms.TextBox()
        Me.txtDatf2 = New System.Windows.Forms.TextBox()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.txtDatf1 = New System.Windows.Forms.TextBox()
        Me.txtDatf0 = New System.Windows.Forms.TextBox()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.TabPageInp2 = New System.Windows.Forms.TabPage()
        Me.cboBarPitch5 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cboBarPitch4 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboChuo = New System.Windows.Forms.ComboBox()
        Me.cboTanbu = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        Me.TabPageInp2.SuspendLayout()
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
        'LinkSelectBar
        '
        Me.LinkSelectBar.AutoSize = True
        Me.LinkSelectBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSelectBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkSelectBar.Location = New System.Drawing.Point(240, 416)
        Me.LinkSelectBar.Name = "LinkSelectBar"
        Me.LinkSelectBar.Size = New System.Drawing.Size(99, 12)
        Me.LinkSelectBar.TabIndex = 4
        Me.LinkSelectBar.TabStop = True
        Me.LinkSelectBar.Text = "検定比一覧の表示"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(60, 388)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(276, 16)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 388)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label33)
        Me.PanelResult.Controls.Add(Me.Label51)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.Label44)
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.Label41)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Controls.Add(Me.lblResf27)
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
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label30)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label29)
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
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(12, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(336, 292)
        Me.PanelResult.TabIndex = 1
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.Transparent
        Me.lblResf37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf37.Location = New System.Drawing.Point(208, 228)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(60, 16)
        Me.lblResf37.TabIndex = 82
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.White
        Me.lblResf36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf36.Location = New System.Drawing.Point(140, 268)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(64, 16)
        Me.lblResf36.TabIndex = 82
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.White
        Me.lblResf35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf35.Location = New System.Drawing.Point(140, 248)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(64, 16)
        Me.lblResf35.TabIndex = 82
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.White
        Me.lblResf34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf34.Location = New System.Drawing.Point(140, 228)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(64, 16)
        Me.lblResf34.TabIndex = 81
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf33.Location = New System.Drawing.Point(140, 208)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(64, 16)
        Me.lblResf33.TabIndex = 80
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.White
        Me.lblResf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf32.Location = New System.Drawing.Point(140, 188)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(64, 16)
        Me.lblResf32.TabIndex = 79
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(16, 206)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 14)
        Me.Label32.TabIndex = 78
        Me.Label32.Text = "t / Lx"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(12, 270)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 14)
        Me.Label39.TabIndex = 77
        Me.Label39.Text = "δ / Lx"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(12, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 14)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "変位量 δ"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(12, 228)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(73, 12)
        Me.Label51.TabIndex = 76
        Me.Label51.Text = "せん断応力度"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(12, 188)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 12)
        Me.Label50.TabIndex = 75
        Me.Label50.Text = "必要スラブ厚"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(12, 160)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 12)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "検定比"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(12, 132)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "下端筋"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(12, 100)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 12)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "上端筋"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(12, 68)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 14)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Q"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(12, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(18, 14)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "at"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(260, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 16)
        Me.Label44.TabIndex = 69
        Me.Label44.Text = "長辺中央"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(196, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 16)
        Me.Label43.TabIndex = 68
        Me.Label43.Text = "長辺端部"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(132, 8)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 16)
        Me.Label42.TabIndex = 67
        Me.Label42.Text = "短辺中央"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(68, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 16)
        Me.Label41.TabIndex = 66
        Me.Label41.Text = "短辺端部"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(12, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 14)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "M"
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf31.Location = New System.Drawing.Point(260, 160)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(60, 16)
        Me.lblResf31.TabIndex = 64
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.White
        Me.lblResf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf30.Location = New System.Drawing.Point(196, 160)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(60, 16)
        Me.lblResf30.TabIndex = 63
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.White
        Me.lblResf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf29.Location = New System.Drawing.Point(132, 160)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(60, 16)
        Me.lblResf29.TabIndex = 62
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf28.Location = New System.Drawing.Point(68, 160)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(60, 16)
        Me.lblResf28.TabIndex = 61
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(260, 140)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(60, 16)
        Me.lblResf27.TabIndex = 60
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(260, 124)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(60, 16)
        Me.lblResf26.TabIndex = 59
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(196, 140)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(60, 16)
        Me.lblResf25.TabIndex = 58
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(196, 124)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(60, 16)
        Me.lblResf24.TabIndex = 57
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(132, 140)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(60, 16)
        Me.lblResf23.TabIndex = 56
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(132, 124)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(60, 16)
        Me.lblResf22.TabIndex = 55
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(68, 140)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(60, 16)
        Me.lblResf21.TabIndex = 54
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(68, 124)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(60, 16)
        Me.lblResf20.TabIndex = 53
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(260, 104)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(60, 16)
        Me.lblResf19.TabIndex = 52
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(260, 88)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(60, 16)
        Me.lblResf18.TabIndex = 51
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(196, 104)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(60, 16)
        Me.lblResf17.TabIndex = 50
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(196, 88)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(60, 16)
        Me.lblResf16.TabIndex = 49
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(132, 104)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(60, 16)
        Me.lblResf15.TabIndex = 48
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(132, 88)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(60, 16)
        Me.lblResf14.TabIndex = 47
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(68, 104)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(60, 16)
        Me.lblResf13.TabIndex = 46
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(68, 88)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(60, 16)
        Me.lblResf12.TabIndex = 45
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(32, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "kN"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(88, 228)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 12)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "N/mm2"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(32, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "mm2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(72, 250)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 12)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "mm"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(80, 188)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 12)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "mm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(32, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 12)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "kN.m"
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(260, 68)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(60, 16)
        Me.lblResf11.TabIndex = 24
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(196, 68)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(60, 16)
        Me.lblResf10.TabIndex = 23
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(132, 68)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(60, 16)
        Me.lblResf9.TabIndex = 22
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(68, 68)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(60, 16)
        Me.lblResf8.TabIndex = 21
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(260, 48)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(60, 16)
        Me.lblResf7.TabIndex = 20
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(196, 48)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(60, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(132, 48)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(60, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(68, 48)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(60, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(260, 28)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(60, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(196, 28)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(60, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(132, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(60, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(68, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(60, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Location = New System.Drawing.Point(360, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(364, 460)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.radLoad1)
        Me.TabPageInp1.Controls.Add(Me.radLoad0)
        Me.TabPageInp1.Controls.Add(Me.LinkDefBar)
        Me.TabPageInp1.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp1.Controls.Add(Me.cboBound)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.cboBarKei3)
        Me.TabPageInp1.Controls.Add(Me.txtDatf7)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.cboBarPitch1)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.txtGamma)
        Me.TabPageInp1.Controls.Add(Me.cboBarKei2)
        Me.TabPageInp1.Controls.Add(Me.txtFc)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.txtDatf6)
        Me.TabPageInp1.Controls.Add(Me.cboBarPitch2)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.cboBarKei1)
        Me.TabPageInp1.Controls.Add(Me.cboBarPitch3)
        Me.TabPageInp1.Controls.Add(Me.cboBarKei0)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.cboBarPitch0)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label2)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf5)
        Me.TabPageInp1.Controls.Add(Me.txtDatf4)
        Me.TabPageInp1.Controls.Add(Me.txtDatf3)
        Me.TabPageInp1.Controls.Add(Me.txtDatf2)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.lblDatf4)
        Me.TabPageInp1.Controls.Add(Me.lblDatf3)
        Me.TabPageInp1.Controls.Add(Me.lblDatf2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf0)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(356, 435)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "基本入力"
        '
        'radLoad1
        '
        Me.radLoad1.AutoSize = True
        Me.radLoad1.Location = New System.Drawing.Point(156, 156)
        Me.radLoad1.Name = "radLoad1"
        Me.radLoad1.Size = New System.Drawing.Size(47, 16)
        Me.radLoad1.TabIndex = 24
        Me.radLoad1.Text = "短期"
        Me.radLoad1.UseVisualStyleBackColor = True
        '
        'radLoad0
        '
        Me.radLoad0.AutoSize = True
        Me.radLoad0.Checked = True
        Me.radLoad0.Location = New System.Drawing.Point(100, 156)
        Me.radLoad0.Name = "radLoad0"
        Me.radLoad0.Size = New System.Drawing.Size(47, 16)
        Me.radLoad0.TabIndex = 23
        Me.radLoad0.TabStop = True
        Me.radLoad0.Text = "長期"
        Me.radLoad0.UseVisualStyleBackColor = True
        '
        'LinkDefBar
        '
        Me.LinkDefBar.AutoSize = True
        Me.LinkDefBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDefBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDefBar.Location = New System.Drawing.Point(76, 412)
        Me.LinkDefBar.Name = "LinkDefBar"
        Me.LinkDefBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkDefBar.TabIndex = 36
        Me.LinkDefBar.TabStop = True
        Me.LinkDefBar.Text = "初期配筋の設定"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(76, 272)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 36
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'cboBound
        '
        Me.cboBound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBound.Location = New System.Drawing.Point(72, 128)
        Me.cboBound.Name = "cboBound"
        Me.cboBound.Size = New System.Drawing.Size(216, 20)
        Me.cboBound.TabIndex = 21
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(244, 22)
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
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "設計配筋"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 218)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 12)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "使用材料"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(76, 300)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "短辺端部"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(212, 244)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 12)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "kN/m3"
        '
        'cboBarKei3
        '
        Me.cboBarKei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei3.Location = New System.Drawing.Point(136, 380)
        Me.cboBarKei3.Name = "cboBarKei3"
        Me.cboBarKei3.Size = New System.Drawing.Size(84, 22)
        Me.cboBarKei3.TabIndex = 48
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(240, 180)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf7.TabIndex = 28
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(212, 216)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 12)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "N/mm2"
        '
        'cboBarPitch1
        '
        Me.cboBarPitch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch1.Location = New System.Drawing.Point(232, 324)
        Me.cboBarPitch1.Name = "cboBarPitch1"
        Me.cboBarPitch1.Size = New System.Drawing.Size(96, 22)
        Me.cboBarPitch1.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(156, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "変形増大係数"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(76, 384)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "長辺中央"
        '
        'txtGamma
        '
        Me.txtGamma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGamma.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGamma.Location = New System.Drawing.Point(160, 240)
        Me.txtGamma.Name = "txtGamma"
        Me.txtGamma.Size = New System.Drawing.Size(48, 22)
        Me.txtGamma.TabIndex = 34
        Me.txtGamma.Text = "Gamma"
        Me.txtGamma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBarKei2
        '
        Me.cboBarKei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei2.Location = New System.Drawing.Point(136, 352)
        Me.cboBarKei2.Name = "cboBarKei2"
        Me.cboBarKei2.Size = New System.Drawing.Size(84, 22)
        Me.cboBarKei2.TabIndex = 45
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(160, 212)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 31
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(76, 356)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "長辺端部"
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(96, 180)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf6.TabIndex = 26
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBarPitch2
        '
        Me.cboBarPitch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch2.Location = New System.Drawing.Point(232, 352)
        Me.cboBarPitch2.Name = "cboBarPitch2"
        Me.cboBarPitch2.Size = New System.Drawing.Size(96, 22)
        Me.cboBarPitch2.TabIndex = 46
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 12)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "応力の割増率"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(76, 328)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "短辺中央"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "荷重の種別"
        '
        'cboBarKei1
        '
        Me.cboBarKei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei1.Location = New System.Drawing.Point(136, 324)
        Me.cboBarKei1.Name = "cboBarKei1"
        Me.cboBarKei1.Size = New System.Drawing.Size(84, 22)
        Me.cboBarKei1.TabIndex = 42
        '
        'cboBarPitch3
        '
        Me.cboBarPitch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch3.Location = New System.Drawing.Point(232, 380)
        Me.cboBarPitch3.Name = "cboBarPitch3"
        Me.cboBarPitch3.Size = New System.Drawing.Size(96, 22)
        Me.cboBarPitch3.TabIndex = 49
        '
        'cboBarKei0
        '
        Me.cboBarKei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei0.Location = New System.Drawing.Point(136, 296)
        Me.cboBarKei0.Name = "cboBarKei0"
        Me.cboBarKei0.Size = New System.Drawing.Size(84, 22)
        Me.cboBarKei0.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(76, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "単位重量"
        '
        'cboBarPitch0
        '
        Me.cboBarPitch0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch0.Location = New System.Drawing.Point(232, 296)
        Me.cboBarPitch0.Name = "cboBarPitch0"
        Me.cboBarPitch0.Size = New System.Drawing.Size(96, 22)
        Me.cboBarPitch0.TabIndex = 40
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 20)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "支持条件"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(228, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 12)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "kN/m"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(76, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "コンクリート Fc"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(100, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "kN/m2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(100, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(228, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "mm"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(100, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "m"
        '
        'txtDatf5
        '
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(172, 96)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf5.TabIndex = 18
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(44, 96)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf4.TabIndex = 15
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(172, 68)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf3.TabIndex = 12
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(44, 68)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf2.TabIndex = 9
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(152, 100)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf5.TabIndex = 17
        Me.lblDatf5.Text = "p"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(20, 100)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(17, 14)
        Me.lblDatf4.TabIndex = 14
        Me.lblDatf4.Text = "w"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(148, 72)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(19, 14)
        Me.lblDatf3.TabIndex = 11
        Me.lblDatf3.Text = "dt"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(22, 72)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(12, 14)
        Me.lblDatf2.TabIndex = 8
        Me.lblDatf2.Text = "t"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(172, 40)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf1.TabIndex = 6
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(44, 40)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf0.TabIndex = 3
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(148, 44)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(19, 14)
        Me.lblDatf1.TabIndex = 5
        Me.lblDatf1.Text = "Ly"
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(20, 44)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(19, 14)
        Me.lblDatf0.TabIndex = 2
        Me.lblDatf0.Text = "Lx"
        '
        'TabPageInp2
        '
        Me.TabPageInp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp2.Controls.Add(Me.cboBarPitch5)
        Me.TabPageInp2.Controls.Add(Me.Label28)
        Me.TabPageInp2.Controls.Add(Me.cboBarPitch4)
        Me.TabPageInp2.Controls.Add(Me.Label27)
        Me.TabPageInp2.Controls.Add(Me.Label26)
        Me.TabPageInp2.Controls.Add(Me.Label18)
        Me.TabPageInp2.Controls.Add(Me.cboChuo)
        Me.TabPageInp2.Controls.Add(Me.cboTanbu)
        Me.TabPageInp2.Controls.Add(Me.Label11)
        Me.TabPageInp2.Controls.Add(Me.Label12)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(356, 435)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "配筋方法"
        Me.TabPageInp2.Visible = False
        '
        'cboBarPitch5
        '
        Me.cboBarPitch5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch5.FormattingEnabled = True
        Me.cboBarPitch5.Location = New System.Drawing.Point(92, 148)
        Me.cboBarPitch5.Name = "cboBarPitch5"
        Me.cboBarPitch5.Size = New System.Drawing.Size(84, 22)
        Me.cboBarPitch5.TabIndex = 9
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(32, 152)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "長辺方向"
        '
        'cboBarPitch4
        '
        Me.cboBarPitch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch4.FormattingEnabled = True
        Me.cboBarPitch4.Location = New System.Drawing.Point(92, 120)
        Me.cboBarPitch4.Name = "cboBarPitch4"
        Me.cboBarPitch4.Size = New System.Drawing.Size(84, 22)
        Me.cboBarPitch4.TabIndex = 7
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(32, 124)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "短辺方向"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(199, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "鉄筋間隔を自動計算する場合の最大値"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "圧縮鉄筋の配置方法"
        '
        'cboChuo
        '
        Me.cboChuo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChuo.Items.AddRange(New Object() {"ダブル配筋", "端部上端の太径・倍ピッチ", "端部上端の細径・倍ピッチ"})
        Me.cboChuo.Location = New System.Drawing.Point(92, 60)
        Me.cboChuo.Name = "cboChuo"
        Me.cboChuo.Size = New System.Drawing.Size(168, 20)
        Me.cboChuo.TabIndex = 4
        '
        'cboTanbu
        '
        Me.cboTanbu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTanbu.Items.AddRange(New Object() {"ダブル配筋", "中央下端の太径・倍ピッチ", "中央下端の細径・倍ピッチ"})
        Me.cboTanbu.Location = New System.Drawing.Point(92, 32)
        Me.cboTanbu.Name = "cboTanbu"
        Me.cboTanbu.Size = New System.Drawing.Size(168, 20)
        Me.cboTanbu.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "端部下端"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(32, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "中央上端"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(20, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 12)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "計算結果"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 525)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.LinkSelectBar)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.TabControl1)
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
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
