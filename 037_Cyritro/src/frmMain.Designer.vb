Partial Public Class frmMain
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
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.DataGridRes = New System.Windows.Forms.DataGrid
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ImgHifuku = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PanelPitch = New System.Windows.Forms.Panel
        Me.LabelZone12 = New System.Windows.Forms.Label
        Me.LabelZone11 = New System.Windows.Forms.Label
        Me.LabelZone10 = New System.Windows.Forms.Label
        Me.LabelZone9 = New System.Windows.Forms.Label
        Me.LabelZone8 = New System.Windows.Forms.Label
        Me.LabelZone7 = New System.Windows.Forms.Label
        Me.LabelZone6 = New System.Windows.Forms.Label
        Me.LabelZone5 = New System.Windows.Forms.Label
        Me.LabelZone4 = New System.Windows.Forms.Label
        Me.LabelZone3 = New System.Windows.Forms.Label
        Me.LabelZone2 = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.txtDatf110 = New System.Windows.Forms.TextBox
        Me.txtDatf111 = New System.Windows.Forms.TextBox
        Me.txtDatf112 = New System.Windows.Forms.TextBox
        Me.txtDatf113 = New System.Windows.Forms.TextBox
        Me.txtDatf114 = New System.Windows.Forms.TextBox
        Me.txtDatf115 = New System.Windows.Forms.TextBox
        Me.LabelZone1 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.cboHogo = New System.Windows.Forms.ComboBox
        Me.LabelPitch = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radMethod1 = New System.Windows.Forms.RadioButton
        Me.radMethod0 = New System.Windows.Forms.RadioButton
        Me.LabelSteelMat1 = New System.Windows.Forms.Label
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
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
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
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
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtSvf10 = New System.Windows.Forms.TextBox
        Me.txtSvf12 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSvf11 = New System.Windows.Forms.TextBox
        Me.txtSvf13 = New System.Windows.Forms.TextBox
        Me.LinkDefault = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        CType(Me.DataGridRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanelPitch.SuspendLayout()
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
        Me.lblWarning.Location = New System.Drawing.Point(52, 540)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(288, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 540)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label14)
        Me.PanelResult.Controls.Add(Me.Label13)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.Label33)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label30)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.Label44)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.DataGridRes)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(332, 448)
        Me.PanelResult.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(204, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 12)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "許容 M"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(156, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "必要lb"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(108, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 12)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "最大 M"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(72, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 16)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "lb"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(24, 424)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(256, 12)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "上の条件を満足しないものは数値の冒頭に * を表示"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(156, 404)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 12)
        Me.Label35.TabIndex = 68
        Me.Label35.Text = "許容 M  > M"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(156, 384)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 12)
        Me.Label17.TabIndex = 67
        Me.Label17.Text = "必要lb > lb"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(80, 404)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 13)
        Me.Label33.TabIndex = 66
        Me.Label33.Text = "M < My の時"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(80, 384)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 13)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "M > My の時"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(24, 384)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "判定条件"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(244, 358)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(56, 16)
        Me.lblResf1.TabIndex = 63
        Me.lblResf1.Text = "1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(188, 360)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "中央部材"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(124, 358)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(56, 16)
        Me.lblResf0.TabIndex = 61
        Me.lblResf0.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(24, 358)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 13)
        Me.Label46.TabIndex = 60
        Me.Label46.Text = "My"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(88, 360)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "端部"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(184, 76)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 12)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "m"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(44, 360)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(34, 12)
        Me.Label47.TabIndex = 58
        Me.Label47.Text = "kN・m"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(208, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 12)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "kN・m"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(112, 76)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(34, 12)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = "kN・m"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(80, 76)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(14, 12)
        Me.Label43.TabIndex = 56
        Me.Label43.Text = "m"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(252, 92)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 16)
        Me.Label44.TabIndex = 55
        Me.Label44.Text = "判定"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(24, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(32, 16)
        Me.Label45.TabIndex = 50
        Me.Label45.Text = "区間"
        '
        'DataGridRes
        '
        Me.DataGridRes.AllowSorting = False
        Me.DataGridRes.AlternatingBackColor = System.Drawing.Color.White
        Me.DataGridRes.BackColor = System.Drawing.Color.White
        Me.DataGridRes.BackgroundColor = System.Drawing.Color.White
        Me.DataGridRes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridRes.CaptionBackColor = System.Drawing.Color.White
        Me.DataGridRes.CaptionVisible = False
        Me.DataGridRes.ColumnHeadersVisible = False
        Me.DataGridRes.DataMember = ""
        Me.DataGridRes.FlatMode = True
        Me.DataGridRes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridRes.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridRes.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridRes.Location = New System.Drawing.Point(20, 112)
        Me.DataGridRes.Name = "DataGridRes"
        Me.DataGridRes.RowHeadersVisible = False
        Me.DataGridRes.Size = New System.Drawing.Size(292, 236)
        Me.DataGridRes.TabIndex = 49
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 12)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "必要な補剛の数"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 12)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "「主として端部に配置」の場合"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 12)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "「均等配置」の場合"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(152, 28)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(56, 16)
        Me.lblResf3.TabIndex = 46
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(112, 28)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2.TabIndex = 3
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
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
        Me.TabControl1.Location = New System.Drawing.Point(348, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(372, 504)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.PanelPitch)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.cboHogo)
        Me.TabPage1.Controls.Add(Me.LabelPitch)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.LabelSteelMat1)
        Me.TabPage1.Controls.Add(Me.cboSteelMat1)
        Me.TabPage1.Controls.Add(Me.Label48)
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
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label41)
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
        Me.TabPage1.Size = New System.Drawing.Size(364, 479)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'PanelPitch
        '
        Me.PanelPitch.AutoScroll = True
        Me.PanelPitch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelPitch.Controls.Add(Me.LabelZone12)
        Me.PanelPitch.Controls.Add(Me.LabelZone11)
        Me.PanelPitch.Controls.Add(Me.LabelZone10)
        Me.PanelPitch.Controls.Add(Me.LabelZone9)
        Me.PanelPitch.Controls.Add(Me.LabelZone8)
        Me.PanelPitch.Controls.Add(Me.LabelZone7)
        Me.PanelPitch.Controls.Add(Me.LabelZone6)
        Me.PanelPitch.Controls.Add(Me.LabelZone5)
        Me.PanelPitch.Controls.Add(Me.LabelZone4)
        Me.PanelPitch.Controls.Add(Me.LabelZone3)
        Me.PanelPitch.Controls.Add(Me.LabelZone2)
        Me.PanelPitch.Controls.Add(Me.txtDatf16)
        Me.PanelPitch.Controls.Add(Me.txtDatf15)
        Me.PanelPitch.Controls.Add(Me.txtDatf19)
        Me.PanelPitch.Controls.Add(Me.txtDatf18)
        Me.PanelPitch.Controls.Add(Me.txtDatf17)
        Me.PanelPitch.Controls.Add(Me.txtDatf14)
        Me.PanelPitch.Controls.Add(Me.txtDatf110)
        Me.PanelPitch.Controls.Add(Me.txtDatf111)
        Me.PanelPitch.Controls.Add(Me.txtDatf112)
        Me.PanelPitch.Controls.Add(Me.txtDatf113)
        Me.PanelPitch.Controls.Add(Me.txtDatf114)
        Me.PanelPitch.Controls.Add(Me.txtDatf115)
        Me.PanelPitch.Controls.Add(Me.LabelZone1)
        Me.PanelPitch.Location = New System.Drawing.Point(20, 312)
        Me.PanelPitch.Name = "PanelPitch"
        Me.PanelPitch.Size = New System.Drawing.Size(336, 68)
        Me.PanelPitch.TabIndex = 42
        '
        'LabelZone12
        '
        Me.LabelZone12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone12.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone12.Location = New System.Drawing.Point(552, 4)
        Me.LabelZone12.Name = "LabelZone12"
        Me.LabelZone12.Size = New System.Drawing.Size(20, 16)
        Me.LabelZone12.TabIndex = 11
        Me.LabelZone12.Text = "12"
        Me.LabelZone12.Visible = False
        '
        'LabelZone11
        '
        Me.LabelZone11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone11.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone11.Location = New System.Drawing.Point(504, 4)
        Me.LabelZone11.Name = "LabelZone11"
        Me.LabelZone11.Size = New System.Drawing.Size(20, 16)
        Me.LabelZone11.TabIndex = 10
        Me.LabelZone11.Text = "11"
        Me.LabelZone11.Visible = False
        '
        'LabelZone10
        '
        Me.LabelZone10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone10.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone10.Location = New System.Drawing.Point(456, 4)
        Me.LabelZone10.Name = "LabelZone10"
        Me.LabelZone10.Size = New System.Drawing.Size(20, 16)
        Me.LabelZone10.TabIndex = 9
        Me.LabelZone10.Text = "10"
        '
        'LabelZone9
        '
        Me.LabelZone9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone9.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone9.Location = New System.Drawing.Point(408, 4)
        Me.LabelZone9.Name = "LabelZone9"
        Me.LabelZone9.Size = New System.Drawing.Size(12, 16)
        Me.LabelZone9.TabIndex = 8
        Me.LabelZone9.Text = "9"
        '
        'LabelZone8
        '
        Me.LabelZone8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone8.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone8.Location = New System.Drawing.Point(360, 4)
        Me.LabelZone8.Name = "LabelZone8"
        Me.LabelZone8.Size = New System.Drawing.Size(16, 16)
        Me.LabelZone8.TabIndex = 7
        Me.LabelZone8.Text = "8"
        '
        'LabelZone7
        '
        Me.LabelZone7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone7.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone7.Location = New System.Drawing.Point(312, 4)
        Me.LabelZone7.Name = "LabelZone7"
        Me.LabelZone7.Size = New System.Drawing.Size(16, 16)
        Me.LabelZone7.TabIndex = 6
        Me.LabelZone7.Text = "7"
        '
        'LabelZone6
        '
        Me.LabelZone6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone6.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone6.Location = New System.Drawing.Point(264, 4)
        Me.LabelZone6.Name = "LabelZone6"
        Me.LabelZone6.Size = New System.Drawing.Size(16, 12)
        Me.LabelZone6.TabIndex = 5
        Me.LabelZone6.Text = "6"
        '
        'LabelZone5
        '
        Me.LabelZone5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone5.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone5.Location = New System.Drawing.Point(216, 4)
        Me.LabelZone5.Name = "LabelZone5"
        Me.LabelZone5.Size = New System.Drawing.Size(16, 12)
        Me.LabelZone5.TabIndex = 4
        Me.LabelZone5.Text = "5"
        '
        'LabelZone4
        '
        Me.LabelZone4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone4.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone4.Location = New System.Drawing.Point(168, 4)
        Me.LabelZone4.Name = "LabelZone4"
        Me.LabelZone4.Size = New System.Drawing.Size(16, 12)
        Me.LabelZone4.TabIndex = 3
        Me.LabelZone4.Text = "4"
        '
        'LabelZone3
        '
        Me.LabelZone3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone3.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone3.Location = New System.Drawing.Point(120, 4)
        Me.LabelZone3.Name = "LabelZone3"
        Me.LabelZone3.Size = New System.Drawing.Size(16, 12)
        Me.LabelZone3.TabIndex = 2
        Me.LabelZone3.Text = "3"
        '
        'LabelZone2
        '
        Me.LabelZone2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone2.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone2.Location = New System.Drawing.Point(72, 4)
        Me.LabelZone2.Name = "LabelZone2"
        Me.LabelZone2.Size = New System.Drawing.Size(16, 12)
        Me.LabelZone2.TabIndex = 1
        Me.LabelZone2.Text = "2"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(104, 20)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf16.TabIndex = 14
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(56, 20)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf15.TabIndex = 13
        Me.txtDatf15.Text = "Datf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(248, 20)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf19.TabIndex = 17
        Me.txtDatf19.Text = "Datf19"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(200, 20)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf18.TabIndex = 16
        Me.txtDatf18.Text = "Datf18"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(152, 20)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf17.TabIndex = 15
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(8, 20)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf14.TabIndex = 12
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(296, 20)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf110.TabIndex = 18
        Me.txtDatf110.Text = "Datf110"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf111
        '
        Me.txtDatf111.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(344, 20)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf111.TabIndex = 19
        Me.txtDatf111.Text = "Datf111"
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf112
        '
        Me.txtDatf112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(392, 20)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf112.TabIndex = 20
        Me.txtDatf112.Text = "Datf112"
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf113
        '
        Me.txtDatf113.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf113.Location = New System.Drawing.Point(440, 20)
        Me.txtDatf113.Name = "txtDatf113"
        Me.txtDatf113.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf113.TabIndex = 21
        Me.txtDatf113.Text = "Datf113"
        Me.txtDatf113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf114
        '
        Me.txtDatf114.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf114.Location = New System.Drawing.Point(488, 20)
        Me.txtDatf114.Name = "txtDatf114"
        Me.txtDatf114.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf114.TabIndex = 22
        Me.txtDatf114.Text = "Datf114"
        Me.txtDatf114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDatf114.Visible = False
        '
        'txtDatf115
        '
        Me.txtDatf115.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf115.Location = New System.Drawing.Point(536, 20)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf115.TabIndex = 23
        Me.txtDatf115.Text = "Datf115"
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDatf115.Visible = False
        '
        'LabelZone1
        '
        Me.LabelZone1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZone1.ForeColor = System.Drawing.Color.Gray
        Me.LabelZone1.Location = New System.Drawing.Point(8, 4)
        Me.LabelZone1.Name = "LabelZone1"
        Me.LabelZone1.Size = New System.Drawing.Size(44, 12)
        Me.LabelZone1.TabIndex = 0
        Me.LabelZone1.Text = "区間 1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(128, 292)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(146, 12)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "「主として端部に配置」の場合"
        '
        'cboHogo
        '
        Me.cboHogo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHogo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHogo.Items.AddRange(New Object() {"自動計算", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboHogo.Location = New System.Drawing.Point(88, 264)
        Me.cboHogo.Name = "cboHogo"
        Me.cboHogo.Size = New System.Drawing.Size(96, 22)
        Me.cboHogo.TabIndex = 38
        '
        'LabelPitch
        '
        Me.LabelPitch.AutoSize = True
        Me.LabelPitch.Location = New System.Drawing.Point(20, 292)
        Me.LabelPitch.Name = "LabelPitch"
        Me.LabelPitch.Size = New System.Drawing.Size(75, 12)
        Me.LabelPitch.TabIndex = 39
        Me.LabelPitch.Text = "横補剛の間隔"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 268)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 12)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "横補剛の数"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(100, 292)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 12)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "m"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "補剛の配置"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radMethod1)
        Me.Panel2.Controls.Add(Me.radMethod0)
        Me.Panel2.Location = New System.Drawing.Point(76, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(224, 24)
        Me.Panel2.TabIndex = 3
        '
        'radMethod1
        '
        Me.radMethod1.AutoSize = True
        Me.radMethod1.Location = New System.Drawing.Point(88, 4)
        Me.radMethod1.Name = "radMethod1"
        Me.radMethod1.Size = New System.Drawing.Size(118, 16)
        Me.radMethod1.TabIndex = 1
        Me.radMethod1.TabStop = True
        Me.radMethod1.Text = "主として端部に配置"
        Me.radMethod1.UseVisualStyleBackColor = True
        '
        'radMethod0
        '
        Me.radMethod0.AutoSize = True
        Me.radMethod0.Location = New System.Drawing.Point(8, 4)
        Me.radMethod0.Name = "radMethod0"
        Me.radMethod0.Size = New System.Drawing.Size(71, 16)
        Me.radMethod0.TabIndex = 0
        Me.radMethod0.TabStop = True
        Me.radMethod0.Text = "均等配置"
        Me.radMethod0.UseVisualStyleBackColor = True
        '
        'LabelSteelMat1
        '
        Me.LabelSteelMat1.AutoSize = True
        Me.LabelSteelMat1.Location = New System.Drawing.Point(236, 452)
        Me.LabelSteelMat1.Name = "LabelSteelMat1"
        Me.LabelSteelMat1.Size = New System.Drawing.Size(29, 12)
        Me.LabelSteelMat1.TabIndex = 56
        Me.LabelSteelMat1.Text = "中央"
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(272, 448)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat1.TabIndex = 57
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(116, 452)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "端部"
        '
        'LabelSteelMat0
        '
        Me.LabelSteelMat0.AutoSize = True
        Me.LabelSteelMat0.Location = New System.Drawing.Point(76, 452)
        Me.LabelSteelMat0.Name = "LabelSteelMat0"
        Me.LabelSteelMat0.Size = New System.Drawing.Size(29, 12)
        Me.LabelSteelMat0.TabIndex = 53
        Me.LabelSteelMat0.Text = "鋼材"
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(152, 448)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat0.TabIndex = 55
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(80, 392)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 12)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "塑性ヒンジの位置"
        '
        'cboHinge
        '
        Me.cboHinge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHinge.Items.AddRange(New Object() {"両端", "左端のみ", "右端のみ", "なし"})
        Me.cboHinge.Location = New System.Drawing.Point(176, 388)
        Me.cboHinge.Name = "cboHinge"
        Me.cboHinge.Size = New System.Drawing.Size(88, 20)
        Me.cboHinge.TabIndex = 45
        '
        'LabelML
        '
        Me.LabelML.AutoSize = True
        Me.LabelML.Location = New System.Drawing.Point(80, 420)
        Me.LabelML.Name = "LabelML"
        Me.LabelML.Size = New System.Drawing.Size(51, 12)
        Me.LabelML.TabIndex = 46
        Me.LabelML.Text = "材端曲げ"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(140, 420)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf2.TabIndex = 47
        Me.lblDatf2.Text = "左端"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(176, 416)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 48
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(324, 420)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 12)
        Me.Label39.TabIndex = 51
        Me.Label39.Text = "kN・m"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Location = New System.Drawing.Point(236, 420)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf3.TabIndex = 49
        Me.lblDatf3.Text = "右端"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(272, 416)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 50
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 244)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 12)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "補剛の数と間隔"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 392)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 12)
        Me.Label40.TabIndex = 43
        Me.Label40.Text = "設計応力"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 452)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 52
        Me.Label41.Text = "使用材料"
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
        Me.chkSize.Location = New System.Drawing.Point(144, 232)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(162, 16)
        Me.chkSize.TabIndex = 35
        Me.chkSize.Text = "端部・中央は同じ部材サイズ"
        '
        'chkShape
        '
        Me.chkShape.AutoSize = True
        Me.chkShape.Location = New System.Drawing.Point(144, 208)
        Me.chkShape.Name = "chkShape"
        Me.chkShape.Size = New System.Drawing.Size(157, 16)
        Me.chkShape.TabIndex = 34
        Me.chkShape.Text = "端部・中央は同じ部材種別"
        '
        'cboMem1
        '
        Me.cboMem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem1.Location = New System.Drawing.Point(128, 152)
        Me.cboMem1.Name = "cboMem1"
        Me.cboMem1.Size = New System.Drawing.Size(176, 22)
        Me.cboMem1.TabIndex = 24
        Me.cboMem1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(308, 184)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 33
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(240, 184)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 31
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(172, 184)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 29
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(104, 184)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 27
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(256, 180)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf27.TabIndex = 32
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(188, 180)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 30
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(120, 180)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 28
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(52, 180)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 26
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(16, 184)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 25
        Me.LabelSize1.Text = "BH -"
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(52, 152)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(68, 20)
        Me.cboShape1.TabIndex = 23
        Me.cboShape1.Tag = "1"
        '
        'LabelShape1
        '
        Me.LabelShape1.AutoSize = True
        Me.LabelShape1.Location = New System.Drawing.Point(12, 156)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(29, 12)
        Me.LabelShape1.TabIndex = 22
        Me.LabelShape1.Text = "中央"
        Me.LabelShape1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem0
        '
        Me.cboMem0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem0.Location = New System.Drawing.Point(128, 96)
        Me.cboMem0.Name = "cboMem0"
        Me.cboMem0.Size = New System.Drawing.Size(176, 22)
        Me.cboMem0.TabIndex = 12
        Me.cboMem0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(308, 128)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 21
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(240, 128)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 19
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(172, 128)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 17
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(104, 128)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 15
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(256, 124)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 20
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(188, 124)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 18
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(120, 124)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 16
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(52, 124)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 14
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(16, 128)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 13
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(52, 96)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(68, 20)
        Me.cboShape0.TabIndex = 11
        Me.cboShape0.Tag = "0"
        '
        'LabelShape0
        '
        Me.LabelShape0.AutoSize = True
        Me.LabelShape0.Location = New System.Drawing.Point(12, 100)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(29, 12)
        Me.LabelShape0.TabIndex = 10
        Me.LabelShape0.Text = "端部"
        Me.LabelShape0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(24, 72)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 4
        Me.LabelL.Text = "L"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(52, 68)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 5
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(104, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "m"
        '
        'LabelLj
        '
        Me.LabelLj.AutoSize = True
        Me.LabelLj.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLj.Location = New System.Drawing.Point(128, 72)
        Me.LabelLj.Name = "LabelLj"
        Me.LabelLj.Size = New System.Drawing.Size(41, 12)
        Me.LabelLj.TabIndex = 7
        Me.LabelLj.Text = "継手長"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(176, 68)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 8
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(228, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "m"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtSvf10)
        Me.TabPage2.Controls.Add(Me.txtSvf12)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.txtSvf11)
        Me.TabPage2.Controls.Add(Me.txtSvf13)
        Me.TabPage2.Controls.Add(Me.LinkDefault)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(364, 479)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 14)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "490N 級"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(28, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 14)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "400N 級"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(216, 12)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "「主として端部に配置」の場合の応力割増率"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(28, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 14)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "490N 級"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(28, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 14)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "400N 級"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(145, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "「均等配置」の場合の計算式"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(184, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 14)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "+ 20n"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(184, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 14)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "+ 20n"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(84, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 14)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "λy ≦"
        '
        'txtSvf10
        '
        Me.txtSvf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf10.Location = New System.Drawing.Point(84, 116)
        Me.txtSvf10.Name = "txtSvf10"
        Me.txtSvf10.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf10.TabIndex = 11
        Me.txtSvf10.Text = "Svf10"
        Me.txtSvf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf12
        '
        Me.txtSvf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(132, 32)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf12.TabIndex = 3
        Me.txtSvf12.Text = "Svf12"
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(84, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 14)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "λy ≦"
        '
        'txtSvf11
        '
        Me.txtSvf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf11.Location = New System.Drawing.Point(84, 144)
        Me.txtSvf11.Name = "txtSvf11"
        Me.txtSvf11.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf11.TabIndex = 13
        Me.txtSvf11.Text = "Svf11"
        Me.txtSvf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(132, 60)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf13.TabIndex = 7
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LinkDefault
        '
        Me.LinkDefault.AutoSize = True
        Me.LinkDefault.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDefault.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDefault.Location = New System.Drawing.Point(16, 180)
        Me.LinkDefault.Name = "LinkDefault"
        Me.LinkDefault.Size = New System.Drawing.Size(163, 12)
        Me.LinkDefault.TabIndex = 14
        Me.LinkDefault.TabStop = True
        Me.LinkDefault.Text = "計算式・割増率の初期値の設定"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 572)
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
        CType(Me.DataGridRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.PanelPitch.ResumeLayout(False)
        Me.PanelPitch.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
