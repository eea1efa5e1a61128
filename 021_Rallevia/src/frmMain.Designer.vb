Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.PanelResult1 = New System.Windows.Forms.Panel()
        Me.LabelSigma = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.LabelEL = New System.Windows.Forms.Label()
        Me.LabelW4 = New System.Windows.Forms.Label()
        Me.LabelW3 = New System.Windows.Forms.Label()
        Me.LabelW2 = New System.Windows.Forms.Label()
        Me.LabelPV = New System.Windows.Forms.Label()
        Me.LabelPV1 = New System.Windows.Forms.Label()
        Me.LabelPH1 = New System.Windows.Forms.Label()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelMr = New System.Windows.Forms.Label()
        Me.LabelMt = New System.Windows.Forms.Label()
        Me.LabelKa = New System.Windows.Forms.Label()
        Me.LabelPH = New System.Windows.Forms.Label()
        Me.LabelW1 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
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
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.LabelCol3 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.LabelPos3 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.LabelPos4 = New System.Windows.Forms.Label()
        Me.LabelCol2 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.LabelPos1 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelCol1 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboBarKei3 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch1 = New System.Windows.Forms.ComboBox()
        Me.cboBarKei2 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch2 = New System.Windows.Forms.ComboBox()
        Me.cboBarKei1 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch3 = New System.Windows.Forms.ComboBox()
        Me.cboBarKei0 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch0 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LinkShowSahpe = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.radStyle1 = New System.Windows.Forms.RadioButton()
        Me.radStyle0 = New System.Windows.Forms.RadioButton()
        Me.txtDatf15 = New System.Windows.Forms.TextBox()
        Me.lblDatf11 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.lblDatf15 = New System.Windows.Forms.Label()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.txtDatf4 = New System.Windows.Forms.TextBox()
        Me.txtDatf5 = New System.Windows.Forms.TextBox()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf6 = New System.Windows.Forms.TextBox()
        Me.lblDatf7 = New System.Windows.Forms.Label()
        Me.txtDatf7 = New System.Windows.Forms.TextBox()
        Me.lblDatf8 = New System.Windows.Forms.Label()
        Me.txtDatf8 = New System.Windows.Forms.TextBox()
        Me.txtDatf9 = New System.Windows.Forms.TextBox()
        Me.lblDatf9 = New System.Windows.Forms.Label()
        Me.lblDatf10 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LinkDefBar = New System.Windows.Forms.LinkLabel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtDatf18 = New System.Windows.Forms.TextBox()
        Me.lblDatf18 = New System.Windows.Forms.Label()
        Me.txtDatf1 = New System.Windows.Forms.TextBox()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.lblDatf25 = New System.Windows.Forms.Label()
        Me.txtDatf25 = New System.Windows.Forms.TextBox()
        Me.txtDatf16 = New System.Windows.Forms.TextBox()
        Me.lblDatf16 = New System.Windows.Forms.Label()
        Me.txtDatf2 = New System.Windows.Forms.TextBox()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.txtDatf3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDatf17 = New System.Windows.Forms.TextBox()
        Me.lblDatf17 = New System.Windows.Forms.Label()
        Me.cboKa = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDatf0 = New System.Windows.Forms.TextBox()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtGamma = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.chkOpt4 = New System.Windows.Forms.CheckBox()
        Me.lblDatf24 = New System.Windows.Forms.Label()
        Me.chkOpt3 = New System.Windows.Forms.CheckBox()
        Me.chkOpt2 = New System.Windows.Forms.CheckBox()
        Me.chkOpt1 = New System.Windows.Forms.CheckBox()
        Me.chkOpt0 = New System.Windows.Forms.CheckBox()
        Me.lblDatf23 = New System.Windows.Forms.Label()
        Me.lblDatf21 = New System.Windows.Forms.Label()
        Me.lblDatf20 = New System.Windows.Forms.Label()
        Me.lblDatf22 = New System.Windows.Forms.Label()
        Me.lblDatf19 = New System.Windows.Forms.Label()
        Me.lblDatf26 = New System.Windows.Forms.Label()
        Me.lblDatf14 = New System.Windows.Forms.Label()
        Me.lblDatf13 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtDatf24 = New System.Windows.Forms.TextBox()
        Me.txtDatf23 = New System.Windows.Forms.TextBox()
        Me.txtDatf22 = New System.Windows.Forms.TextBox()
        Me.txtDatf21 = New System.Windows.Forms.TextBox()
        Me.txtDatf20 = New System.Windows.Forms.TextBox()
        Me.txtDatf19 = New System.Windows.Forms.TextBox()
        Me.txtDatf26 = New System.Windows.Forms.TextBox()
        Me.txtDatf14 = New System.Windows.Forms.TextBox()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.lblDatf12 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radResult1 = New System.Windows.Forms.RadioButton()
        Me.radResult0 = New System.Windows.Forms.RadioButton()
        Me.PanelResult2 = New System.Windows.Forms.Panel()
        Me.picExp = New System.Windows.Forms.PictureBox()
        Me.picShape = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelResult2.SuspendLayout()
        CType(Me.picExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MenuStrip1.TabIndex = 11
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
        Me.ToolStrip1.TabIndex = 10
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
        Me.LinkSelectBar.Location = New System.Drawing.Point(240, 576)
        Me.LinkSelectBar.Name = "LinkSelectBar"
        Me.LinkSelectBar.Size = New System.Drawing.Size(99, 12)
        Me.LinkSelectBar.TabIndex = 9
        Me.LinkSelectBar.TabStop = True
        Me.LinkSelectBar.Text = "検定比一覧の表示"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(48, 548)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(280, 20)
        Me.lblWarning.TabIndex = 8
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(12, 548)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "情報"
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult1.Controls.Add(Me.LabelSigma)
        Me.PanelResult1.Controls.Add(Me.Label58)
        Me.PanelResult1.Controls.Add(Me.Label57)
        Me.PanelResult1.Controls.Add(Me.LabelEL)
        Me.PanelResult1.Controls.Add(Me.LabelW4)
        Me.PanelResult1.Controls.Add(Me.LabelW3)
        Me.PanelResult1.Controls.Add(Me.LabelW2)
        Me.PanelResult1.Controls.Add(Me.LabelPV)
        Me.PanelResult1.Controls.Add(Me.LabelPV1)
        Me.PanelResult1.Controls.Add(Me.LabelPH1)
        Me.PanelResult1.Controls.Add(Me.LabelE)
        Me.PanelResult1.Controls.Add(Me.LabelD)
        Me.PanelResult1.Controls.Add(Me.LabelMr)
        Me.PanelResult1.Controls.Add(Me.LabelMt)
        Me.PanelResult1.Controls.Add(Me.LabelKa)
        Me.PanelResult1.Controls.Add(Me.LabelPH)
        Me.PanelResult1.Controls.Add(Me.LabelW1)
        Me.PanelResult1.Controls.Add(Me.Label42)
        Me.PanelResult1.Controls.Add(Me.Label49)
        Me.PanelResult1.Controls.Add(Me.Label54)
        Me.PanelResult1.Controls.Add(Me.Label40)
        Me.PanelResult1.Controls.Add(Me.Label39)
        Me.PanelResult1.Controls.Add(Me.Label35)
        Me.PanelResult1.Controls.Add(Me.Label43)
        Me.PanelResult1.Controls.Add(Me.Label34)
        Me.PanelResult1.Controls.Add(Me.Label33)
        Me.PanelResult1.Controls.Add(Me.Label32)
        Me.PanelResult1.Controls.Add(Me.Label37)
        Me.PanelResult1.Controls.Add(Me.Label41)
        Me.PanelResult1.Controls.Add(Me.Label48)
        Me.PanelResult1.Controls.Add(Me.lblResf16)
        Me.PanelResult1.Controls.Add(Me.lblResf15)
        Me.PanelResult1.Controls.Add(Me.lblResf14)
        Me.PanelResult1.Controls.Add(Me.lblResf13)
        Me.PanelResult1.Controls.Add(Me.lblResf35)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.lblResf11)
        Me.PanelResult1.Controls.Add(Me.lblResf10)
        Me.PanelResult1.Controls.Add(Me.lblResf9)
        Me.PanelResult1.Controls.Add(Me.lblResf8)
        Me.PanelResult1.Controls.Add(Me.lblResf7)
        Me.PanelResult1.Controls.Add(Me.lblResf6)
        Me.PanelResult1.Controls.Add(Me.lblResf5)
        Me.PanelResult1.Controls.Add(Me.lblResf4)
        Me.PanelResult1.Controls.Add(Me.lblResf3)
        Me.PanelResult1.Controls.Add(Me.lblResf2)
        Me.PanelResult1.Controls.Add(Me.lblResf1)
        Me.PanelResult1.Controls.Add(Me.lblResf0)
        Me.PanelResult1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PanelResult1.Location = New System.Drawing.Point(8, 272)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(332, 124)
        Me.PanelResult1.TabIndex = 5
        '
        'LabelSigma
        '
        Me.LabelSigma.AutoSize = True
        Me.LabelSigma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSigma.Location = New System.Drawing.Point(192, 104)
        Me.LabelSigma.Name = "LabelSigma"
        Me.LabelSigma.Size = New System.Drawing.Size(36, 14)
        Me.LabelSigma.TabIndex = 81
        Me.LabelSigma.Text = "σmax"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(8, 104)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 12)
        Me.Label58.TabIndex = 81
        Me.Label58.Text = "滑動安全率"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 84)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 12)
        Me.Label57.TabIndex = 81
        Me.Label57.Text = "転倒安全率"
        '
        'LabelEL
        '
        Me.LabelEL.AutoSize = True
        Me.LabelEL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEL.Location = New System.Drawing.Point(196, 88)
        Me.LabelEL.Name = "LabelEL"
        Me.LabelEL.Size = New System.Drawing.Size(33, 14)
        Me.LabelEL.TabIndex = 81
        Me.LabelEL.Text = "e / L"
        '
        'LabelW4
        '
        Me.LabelW4.AutoSize = True
        Me.LabelW4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelW4.Location = New System.Drawing.Point(8, 56)
        Me.LabelW4.Name = "LabelW4"
        Me.LabelW4.Size = New System.Drawing.Size(26, 14)
        Me.LabelW4.TabIndex = 81
        Me.LabelW4.Text = "W4"
        '
        'LabelW3
        '
        Me.LabelW3.AutoSize = True
        Me.LabelW3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelW3.Location = New System.Drawing.Point(8, 40)
        Me.LabelW3.Name = "LabelW3"
        Me.LabelW3.Size = New System.Drawing.Size(26, 14)
        Me.LabelW3.TabIndex = 81
        Me.LabelW3.Text = "W3"
        '
        'LabelW2
        '
        Me.LabelW2.AutoSize = True
        Me.LabelW2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelW2.Location = New System.Drawing.Point(8, 24)
        Me.LabelW2.Name = "LabelW2"
        Me.LabelW2.Size = New System.Drawing.Size(26, 14)
        Me.LabelW2.TabIndex = 81
        Me.LabelW2.Text = "W2"
        '
        'LabelPV
        '
        Me.LabelPV.AutoSize = True
        Me.LabelPV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPV.Location = New System.Drawing.Point(104, 24)
        Me.LabelPV.Name = "LabelPV"
        Me.LabelPV.Size = New System.Drawing.Size(22, 14)
        Me.LabelPV.TabIndex = 81
        Me.LabelPV.Text = "PV"
        '
        'LabelPV1
        '
        Me.LabelPV1.AutoSize = True
        Me.LabelPV1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPV1.Location = New System.Drawing.Point(104, 56)
        Me.LabelPV1.Name = "LabelPV1"
        Me.LabelPV1.Size = New System.Drawing.Size(29, 14)
        Me.LabelPV1.TabIndex = 81
        Me.LabelPV1.Text = "PV '"
        '
        'LabelPH1
        '
        Me.LabelPH1.AutoSize = True
        Me.LabelPH1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPH1.Location = New System.Drawing.Point(104, 40)
        Me.LabelPH1.Name = "LabelPH1"
        Me.LabelPH1.Size = New System.Drawing.Size(29, 14)
        Me.LabelPH1.TabIndex = 81
        Me.LabelPH1.Text = "PH '"
        '
        'LabelE
        '
        Me.LabelE.AutoSize = True
        Me.LabelE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelE.Location = New System.Drawing.Point(212, 72)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(14, 14)
        Me.LabelE.TabIndex = 81
        Me.LabelE.Text = "e"
        '
        'LabelD
        '
        Me.LabelD.AutoSize = True
        Me.LabelD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelD.Location = New System.Drawing.Point(212, 56)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(14, 14)
        Me.LabelD.TabIndex = 81
        Me.LabelD.Text = "d"
        '
        'LabelMr
        '
        Me.LabelMr.AutoSize = True
        Me.LabelMr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMr.Location = New System.Drawing.Point(208, 40)
        Me.LabelMr.Name = "LabelMr"
        Me.LabelMr.Size = New System.Drawing.Size(23, 14)
        Me.LabelMr.TabIndex = 81
        Me.LabelMr.Text = "MR"
        '
        'LabelMt
        '
        Me.LabelMt.AutoSize = True
        Me.LabelMt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMt.Location = New System.Drawing.Point(208, 24)
        Me.LabelMt.Name = "LabelMt"
        Me.LabelMt.Size = New System.Drawing.Size(24, 14)
        Me.LabelMt.TabIndex = 81
        Me.LabelMt.Text = "MT"
        '
        'LabelKa
        '
        Me.LabelKa.AutoSize = True
        Me.LabelKa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKa.Location = New System.Drawing.Point(208, 8)
        Me.LabelKa.Name = "LabelKa"
        Me.LabelKa.Size = New System.Drawing.Size(20, 14)
        Me.LabelKa.TabIndex = 81
        Me.LabelKa.Text = "Ka"
        '
        'LabelPH
        '
        Me.LabelPH.AutoSize = True
        Me.LabelPH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPH.Location = New System.Drawing.Point(104, 8)
        Me.LabelPH.Name = "LabelPH"
        Me.LabelPH.Size = New System.Drawing.Size(22, 14)
        Me.LabelPH.TabIndex = 81
        Me.LabelPH.Text = "PH"
        '
        'LabelW1
        '
        Me.LabelW1.AutoSize = True
        Me.LabelW1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelW1.Location = New System.Drawing.Point(8, 8)
        Me.LabelW1.Name = "LabelW1"
        Me.LabelW1.Size = New System.Drawing.Size(26, 14)
        Me.LabelW1.TabIndex = 81
        Me.LabelW1.Text = "W1"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(276, 58)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 12)
        Me.Label42.TabIndex = 80
        Me.Label42.Text = "m"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.Color.Gray
        Me.Label49.Location = New System.Drawing.Point(276, 74)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 12)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "m"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(276, 106)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 12)
        Me.Label54.TabIndex = 79
        Me.Label54.Text = "kN/m2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(176, 58)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 12)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "kN"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(176, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 12)
        Me.Label39.TabIndex = 79
        Me.Label39.Text = "kN"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(176, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 12)
        Me.Label35.TabIndex = 79
        Me.Label35.Text = "kN"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(176, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 12)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "kN"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(72, 58)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 12)
        Me.Label34.TabIndex = 79
        Me.Label34.Text = "kN"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(72, 42)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 12)
        Me.Label33.TabIndex = 79
        Me.Label33.Text = "kN"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(72, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 12)
        Me.Label32.TabIndex = 79
        Me.Label32.Text = "kN"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(72, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 12)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "kN"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(276, 42)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 12)
        Me.Label41.TabIndex = 79
        Me.Label41.Text = "kN.m"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(276, 26)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(30, 12)
        Me.Label48.TabIndex = 79
        Me.Label48.Text = "kN.m"
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.Transparent
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(80, 102)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(40, 16)
        Me.lblResf16.TabIndex = 57
        Me.lblResf16.Text = "16"
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.Transparent
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(80, 82)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf15.TabIndex = 56
        Me.lblResf15.Text = "15"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.Transparent
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(232, 104)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf14.TabIndex = 55
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.Transparent
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(232, 8)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf13.TabIndex = 54
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.Transparent
        Me.lblResf35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf35.Location = New System.Drawing.Point(276, 88)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(52, 16)
        Me.lblResf35.TabIndex = 53
        Me.lblResf35.Text = "35"
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.Transparent
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(232, 88)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 53
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.Transparent
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(232, 72)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(40, 16)
        Me.lblResf11.TabIndex = 52
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.Transparent
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(232, 56)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(40, 16)
        Me.lblResf10.TabIndex = 51
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.Transparent
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(232, 40)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 50
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.Transparent
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(232, 24)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(40, 16)
        Me.lblResf8.TabIndex = 49
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.Transparent
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(132, 56)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf7.TabIndex = 48
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.Transparent
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(132, 40)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(40, 16)
        Me.lblResf6.TabIndex = 47
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.Transparent
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(132, 24)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(40, 16)
        Me.lblResf5.TabIndex = 46
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.Transparent
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(132, 8)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(40, 16)
        Me.lblResf4.TabIndex = 45
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(28, 56)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(40, 16)
        Me.lblResf3.TabIndex = 44
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(28, 40)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2.TabIndex = 43
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(28, 24)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(40, 16)
        Me.lblResf1.TabIndex = 42
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(28, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(40, 16)
        Me.lblResf0.TabIndex = 41
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(24, 110)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 14)
        Me.Label61.TabIndex = 81
        Me.Label61.Text = "τmax"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(142, 10)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 80
        Me.Label30.Text = "mm2"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(64, 112)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 12)
        Me.Label62.TabIndex = 79
        Me.Label62.Text = "N/mm2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(84, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 12)
        Me.Label29.TabIndex = 79
        Me.Label29.Text = "kN.m"
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(280, 28)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(44, 16)
        Me.lblResf25.TabIndex = 78
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(176, 88)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(96, 16)
        Me.lblResf24.TabIndex = 75
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelCol3
        '
        Me.LabelCol3.AutoSize = True
        Me.LabelCol3.BackColor = System.Drawing.Color.Transparent
        Me.LabelCol3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCol3.Location = New System.Drawing.Point(280, 8)
        Me.LabelCol3.Name = "LabelCol3"
        Me.LabelCol3.Size = New System.Drawing.Size(41, 12)
        Me.LabelCol3.TabIndex = 73
        Me.LabelCol3.Text = "検定比"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(196, 112)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 72
        Me.Label64.Text = "底版"
        '
        'LabelPos3
        '
        Me.LabelPos3.AutoSize = True
        Me.LabelPos3.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos3.Location = New System.Drawing.Point(8, 68)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(53, 12)
        Me.LabelPos3.TabIndex = 72
        Me.LabelPos3.Text = "底版前部"
        '
        'LabelPos2
        '
        Me.LabelPos2.AutoSize = True
        Me.LabelPos2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(8, 48)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(53, 12)
        Me.LabelPos2.TabIndex = 71
        Me.LabelPos2.Text = "壁体中間"
        '
        'LabelPos4
        '
        Me.LabelPos4.AutoSize = True
        Me.LabelPos4.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos4.Location = New System.Drawing.Point(8, 88)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(53, 12)
        Me.LabelPos4.TabIndex = 67
        Me.LabelPos4.Text = "底版後部"
        '
        'LabelCol2
        '
        Me.LabelCol2.AutoSize = True
        Me.LabelCol2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCol2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCol2.Location = New System.Drawing.Point(200, 8)
        Me.LabelCol2.Name = "LabelCol2"
        Me.LabelCol2.Size = New System.Drawing.Size(29, 12)
        Me.LabelCol2.TabIndex = 66
        Me.LabelCol2.Text = "配筋"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(112, 112)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 65
        Me.Label63.Text = "壁体"
        '
        'LabelPos1
        '
        Me.LabelPos1.AutoSize = True
        Me.LabelPos1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(8, 28)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(53, 12)
        Me.LabelPos1.TabIndex = 65
        Me.LabelPos1.Text = "壁体基部"
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.White
        Me.lblResf34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf34.Location = New System.Drawing.Point(124, 88)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(44, 16)
        Me.lblResf34.TabIndex = 64
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf33.Location = New System.Drawing.Point(124, 68)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(44, 16)
        Me.lblResf33.TabIndex = 64
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(176, 68)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(96, 16)
        Me.lblResf23.TabIndex = 64
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.White
        Me.lblResf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf32.Location = New System.Drawing.Point(124, 48)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(44, 16)
        Me.lblResf32.TabIndex = 63
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(176, 48)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(96, 16)
        Me.lblResf22.TabIndex = 63
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf31.Location = New System.Drawing.Point(124, 28)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(44, 16)
        Me.lblResf31.TabIndex = 62
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(176, 28)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(96, 16)
        Me.lblResf21.TabIndex = 62
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.Transparent
        Me.lblResf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf30.Location = New System.Drawing.Point(232, 110)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(44, 16)
        Me.lblResf30.TabIndex = 61
        Me.lblResf30.Text = "30"
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.Transparent
        Me.lblResf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf29.Location = New System.Drawing.Point(148, 110)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(44, 16)
        Me.lblResf29.TabIndex = 60
        Me.lblResf29.Text = "29"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(68, 88)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 61
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf28.Location = New System.Drawing.Point(280, 88)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(44, 16)
        Me.lblResf28.TabIndex = 59
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(68, 68)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 60
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(280, 68)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(44, 16)
        Me.lblResf27.TabIndex = 58
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(68, 48)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 59
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(280, 48)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(44, 16)
        Me.lblResf26.TabIndex = 57
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(68, 28)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 58
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(124, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 14)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "at"
        '
        'LabelCol1
        '
        Me.LabelCol1.AutoSize = True
        Me.LabelCol1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCol1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCol1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCol1.Location = New System.Drawing.Point(68, 8)
        Me.LabelCol1.Name = "LabelCol1"
        Me.LabelCol1.Size = New System.Drawing.Size(16, 14)
        Me.LabelCol1.TabIndex = 40
        Me.LabelCol1.Text = "M"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(24, 304)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "計算結果"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(76, 456)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 12)
        Me.Label50.TabIndex = 76
        Me.Label50.Text = "底版後部"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(76, 428)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 12)
        Me.Label52.TabIndex = 73
        Me.Label52.Text = "底版前部"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(76, 400)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 70
        Me.Label55.Text = "壁体中間"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(76, 372)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 12)
        Me.Label56.TabIndex = 67
        Me.Label56.Text = "壁体基部"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(160, 312)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 60
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(76, 316)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "コンクリート Fc"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(212, 316)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 12)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "N/mm2"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(264, 344)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 65
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 14)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "使用材料"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(264, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "表題"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 372)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "設計配筋"
        '
        'cboBarKei3
        '
        Me.cboBarKei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei3.Location = New System.Drawing.Point(136, 452)
        Me.cboBarKei3.Name = "cboBarKei3"
        Me.cboBarKei3.Size = New System.Drawing.Size(72, 22)
        Me.cboBarKei3.TabIndex = 77
        '
        'cboBarPitch1
        '
        Me.cboBarPitch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch1.Location = New System.Drawing.Point(220, 396)
        Me.cboBarPitch1.Name = "cboBarPitch1"
        Me.cboBarPitch1.Size = New System.Drawing.Size(80, 22)
        Me.cboBarPitch1.TabIndex = 72
        '
        'cboBarKei2
        '
        Me.cboBarKei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei2.Location = New System.Drawing.Point(136, 424)
        Me.cboBarKei2.Name = "cboBarKei2"
        Me.cboBarKei2.Size = New System.Drawing.Size(72, 22)
        Me.cboBarKei2.TabIndex = 74
        '
        'cboBarPitch2
        '
        Me.cboBarPitch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch2.Location = New System.Drawing.Point(220, 424)
        Me.cboBarPitch2.Name = "cboBarPitch2"
        Me.cboBarPitch2.Size = New System.Drawing.Size(80, 22)
        Me.cboBarPitch2.TabIndex = 75
        '
        'cboBarKei1
        '
        Me.cboBarKei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei1.Location = New System.Drawing.Point(136, 396)
        Me.cboBarKei1.Name = "cboBarKei1"
        Me.cboBarKei1.Size = New System.Drawing.Size(72, 22)
        Me.cboBarKei1.TabIndex = 71
        '
        'cboBarPitch3
        '
        Me.cboBarPitch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch3.Location = New System.Drawing.Point(220, 452)
        Me.cboBarPitch3.Name = "cboBarPitch3"
        Me.cboBarPitch3.Size = New System.Drawing.Size(80, 22)
        Me.cboBarPitch3.TabIndex = 78
        '
        'cboBarKei0
        '
        Me.cboBarKei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarKei0.Location = New System.Drawing.Point(136, 368)
        Me.cboBarKei0.Name = "cboBarKei0"
        Me.cboBarKei0.Size = New System.Drawing.Size(72, 22)
        Me.cboBarKei0.TabIndex = 68
        '
        'cboBarPitch0
        '
        Me.cboBarPitch0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarPitch0.Location = New System.Drawing.Point(220, 368)
        Me.cboBarPitch0.Name = "cboBarPitch0"
        Me.cboBarPitch0.Size = New System.Drawing.Size(80, 22)
        Me.cboBarPitch0.TabIndex = 69
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "略図"
        '
        'LinkShowSahpe
        '
        Me.LinkShowSahpe.AutoSize = True
        Me.LinkShowSahpe.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowSahpe.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowSahpe.Location = New System.Drawing.Point(60, 60)
        Me.LinkShowSahpe.Name = "LinkShowSahpe"
        Me.LinkShowSahpe.Size = New System.Drawing.Size(29, 12)
        Me.LinkShowSahpe.TabIndex = 2
        Me.LinkShowSahpe.TabStop = True
        Me.LinkShowSahpe.Text = "更新"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "形式"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radStyle1)
        Me.Panel3.Controls.Add(Me.radStyle0)
        Me.Panel3.Location = New System.Drawing.Point(44, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(180, 24)
        Me.Panel3.TabIndex = 3
        '
        'radStyle1
        '
        Me.radStyle1.AutoSize = True
        Me.radStyle1.Location = New System.Drawing.Point(72, 4)
        Me.radStyle1.Name = "radStyle1"
        Me.radStyle1.Size = New System.Drawing.Size(59, 16)
        Me.radStyle1.TabIndex = 1
        Me.radStyle1.TabStop = True
        Me.radStyle1.Text = "重力式"
        Me.radStyle1.UseVisualStyleBackColor = True
        '
        'radStyle0
        '
        Me.radStyle0.AutoSize = True
        Me.radStyle0.Location = New System.Drawing.Point(4, 4)
        Me.radStyle0.Name = "radStyle0"
        Me.radStyle0.Size = New System.Drawing.Size(59, 16)
        Me.radStyle0.TabIndex = 0
        Me.radStyle0.TabStop = True
        Me.radStyle0.Text = "反力式"
        Me.radStyle0.UseVisualStyleBackColor = True
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(264, 116)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf15.TabIndex = 23
        Me.txtDatf15.Text = "Dtaf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf11
        '
        Me.lblDatf11.AutoSize = True
        Me.lblDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf11.Location = New System.Drawing.Point(128, 148)
        Me.lblDatf11.Name = "lblDatf11"
        Me.lblDatf11.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf11.TabIndex = 28
        Me.lblDatf11.Text = "D2"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(152, 144)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 29
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf15
        '
        Me.lblDatf15.AutoSize = True
        Me.lblDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf15.Location = New System.Drawing.Point(236, 120)
        Me.lblDatf15.Name = "lblDatf15"
        Me.lblDatf15.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf15.TabIndex = 22
        Me.lblDatf15.Text = "T3"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(20, 64)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf4.TabIndex = 4
        Me.lblDatf4.Text = "H1"
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(44, 60)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf4.TabIndex = 5
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf5
        '
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(152, 60)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf5.TabIndex = 8
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(128, 64)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf5.TabIndex = 7
        Me.lblDatf5.Text = "H2"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf6.Location = New System.Drawing.Point(20, 92)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(20, 14)
        Me.lblDatf6.TabIndex = 10
        Me.lblDatf6.Text = "L1"
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(44, 88)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf6.TabIndex = 11
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf7.Location = New System.Drawing.Point(128, 92)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(20, 14)
        Me.lblDatf7.TabIndex = 13
        Me.lblDatf7.Text = "L2"
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(152, 88)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf7.TabIndex = 14
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf8
        '
        Me.lblDatf8.AutoSize = True
        Me.lblDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf8.Location = New System.Drawing.Point(20, 120)
        Me.lblDatf8.Name = "lblDatf8"
        Me.lblDatf8.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf8.TabIndex = 16
        Me.lblDatf8.Text = "T1"
        '
        'txtDatf8
        '
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(44, 116)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf8.TabIndex = 17
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf9
        '
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(152, 116)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf9.TabIndex = 20
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf9
        '
        Me.lblDatf9.AutoSize = True
        Me.lblDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf9.Location = New System.Drawing.Point(128, 120)
        Me.lblDatf9.Name = "lblDatf9"
        Me.lblDatf9.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf9.TabIndex = 19
        Me.lblDatf9.Text = "T2"
        '
        'lblDatf10
        '
        Me.lblDatf10.AutoSize = True
        Me.lblDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf10.Location = New System.Drawing.Point(20, 148)
        Me.lblDatf10.Name = "lblDatf10"
        Me.lblDatf10.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf10.TabIndex = 25
        Me.lblDatf10.Text = "D1"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(44, 144)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 26
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(96, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "mm"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(348, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(376, 532)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.LinkDefBar)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.txtDatf18)
        Me.TabPage1.Controls.Add(Me.lblDatf18)
        Me.TabPage1.Controls.Add(Me.txtDatf1)
        Me.TabPage1.Controls.Add(Me.lblDatf1)
        Me.TabPage1.Controls.Add(Me.lblDatf25)
        Me.TabPage1.Controls.Add(Me.txtDatf25)
        Me.TabPage1.Controls.Add(Me.txtDatf16)
        Me.TabPage1.Controls.Add(Me.lblDatf16)
        Me.TabPage1.Controls.Add(Me.txtDatf2)
        Me.TabPage1.Controls.Add(Me.lblDatf2)
        Me.TabPage1.Controls.Add(Me.lblDatf3)
        Me.TabPage1.Controls.Add(Me.txtDatf3)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.txtDatf17)
        Me.TabPage1.Controls.Add(Me.lblDatf17)
        Me.TabPage1.Controls.Add(Me.cboKa)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtDatf0)
        Me.TabPage1.Controls.Add(Me.lblDatf0)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.txtDatf4)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.txtDatf15)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtGamma)
        Me.TabPage1.Controls.Add(Me.txtFc)
        Me.TabPage1.Controls.Add(Me.lblDatf11)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtTitle)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txtDatf11)
        Me.TabPage1.Controls.Add(Me.LinkBarMat)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.lblDatf15)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.cboBarKei3)
        Me.TabPage1.Controls.Add(Me.lblDatf4)
        Me.TabPage1.Controls.Add(Me.cboBarPitch1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cboBarKei2)
        Me.TabPage1.Controls.Add(Me.cboBarPitch2)
        Me.TabPage1.Controls.Add(Me.txtDatf10)
        Me.TabPage1.Controls.Add(Me.cboBarKei1)
        Me.TabPage1.Controls.Add(Me.txtDatf5)
        Me.TabPage1.Controls.Add(Me.cboBarPitch3)
        Me.TabPage1.Controls.Add(Me.lblDatf10)
        Me.TabPage1.Controls.Add(Me.cboBarKei0)
        Me.TabPage1.Controls.Add(Me.lblDatf5)
        Me.TabPage1.Controls.Add(Me.cboBarPitch0)
        Me.TabPage1.Controls.Add(Me.lblDatf9)
        Me.TabPage1.Controls.Add(Me.lblDatf6)
        Me.TabPage1.Controls.Add(Me.txtDatf9)
        Me.TabPage1.Controls.Add(Me.txtDatf6)
        Me.TabPage1.Controls.Add(Me.txtDatf8)
        Me.TabPage1.Controls.Add(Me.lblDatf7)
        Me.TabPage1.Controls.Add(Me.lblDatf8)
        Me.TabPage1.Controls.Add(Me.txtDatf7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(368, 507)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'LinkDefBar
        '
        Me.LinkDefBar.AutoSize = True
        Me.LinkDefBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDefBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDefBar.Location = New System.Drawing.Point(76, 484)
        Me.LinkDefBar.Name = "LinkDefBar"
        Me.LinkDefBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkDefBar.TabIndex = 79
        Me.LinkDefBar.TabStop = True
        Me.LinkDefBar.Text = "初期配筋の設定"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(76, 344)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 62
        Me.Label27.Text = "単位重量"
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(264, 284)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf18.TabIndex = 56
        Me.txtDatf18.Text = "Datf18"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf18
        '
        Me.lblDatf18.AutoSize = True
        Me.lblDatf18.Location = New System.Drawing.Point(192, 288)
        Me.lblDatf18.Name = "lblDatf18"
        Me.lblDatf18.Size = New System.Drawing.Size(65, 12)
        Me.lblDatf18.TabIndex = 55
        Me.lblDatf18.Text = "許容支持力"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(136, 284)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf1.TabIndex = 54
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Location = New System.Drawing.Point(76, 288)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf1.TabIndex = 53
        Me.lblDatf1.Text = "摩擦係数"
        '
        'lblDatf25
        '
        Me.lblDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf25.Location = New System.Drawing.Point(240, 260)
        Me.lblDatf25.Name = "lblDatf25"
        Me.lblDatf25.Size = New System.Drawing.Size(20, 16)
        Me.lblDatf25.TabIndex = 49
        Me.lblDatf25.Text = "H0"
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(264, 256)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 50
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(264, 228)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 44
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf16
        '
        Me.lblDatf16.AutoSize = True
        Me.lblDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf16.Location = New System.Drawing.Point(240, 232)
        Me.lblDatf16.Name = "lblDatf16"
        Me.lblDatf16.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf16.TabIndex = 43
        Me.lblDatf16.Text = "β"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(136, 256)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf2.TabIndex = 47
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(76, 260)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf2.TabIndex = 46
        Me.lblDatf2.Text = "表面載荷"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Location = New System.Drawing.Point(76, 232)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(51, 12)
        Me.lblDatf3.TabIndex = 40
        Me.lblDatf3.Text = "土の重量"
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(136, 228)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf3.TabIndex = 41
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(188, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 12)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "kN/m3"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(316, 288)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 12)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "kN/m2"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(188, 260)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 12)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "kN/m2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(316, 260)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 12)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "m"
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.Location = New System.Drawing.Point(264, 200)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 37
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf17
        '
        Me.lblDatf17.AutoSize = True
        Me.lblDatf17.Location = New System.Drawing.Point(192, 204)
        Me.lblDatf17.Name = "lblDatf17"
        Me.lblDatf17.Size = New System.Drawing.Size(65, 12)
        Me.lblDatf17.TabIndex = 36
        Me.lblDatf17.Text = "内部摩擦角"
        '
        'cboKa
        '
        Me.cboKa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKa.Items.AddRange(New Object() {"直接入力", "クーロン式", "ランキン式", "試行くさび法"})
        Me.cboKa.Location = New System.Drawing.Point(136, 172)
        Me.cboKa.Name = "cboKa"
        Me.cboKa.Size = New System.Drawing.Size(112, 20)
        Me.cboKa.TabIndex = 33
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(76, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "計算方法"
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(136, 200)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf0.TabIndex = 35
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Location = New System.Drawing.Point(76, 204)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf0.TabIndex = 34
        Me.lblDatf0.Text = "土圧係数"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(316, 232)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "度"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(316, 204)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "度"
        '
        'txtGamma
        '
        Me.txtGamma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGamma.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGamma.Location = New System.Drawing.Point(160, 340)
        Me.txtGamma.Name = "txtGamma"
        Me.txtGamma.Size = New System.Drawing.Size(48, 22)
        Me.txtGamma.TabIndex = 63
        Me.txtGamma.Text = "Gamma"
        Me.txtGamma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(212, 344)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 12)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "kN/m3"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 176)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 12)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "土圧計算"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 288)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 12)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "支持地盤"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 12)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "背面地盤"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(316, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(204, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(204, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "mm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(204, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(96, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "mm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(96, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "mm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(204, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(96, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "mm"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.chkOpt4)
        Me.TabPage2.Controls.Add(Me.lblDatf24)
        Me.TabPage2.Controls.Add(Me.chkOpt3)
        Me.TabPage2.Controls.Add(Me.chkOpt2)
        Me.TabPage2.Controls.Add(Me.chkOpt1)
        Me.TabPage2.Controls.Add(Me.chkOpt0)
        Me.TabPage2.Controls.Add(Me.lblDatf23)
        Me.TabPage2.Controls.Add(Me.lblDatf21)
        Me.TabPage2.Controls.Add(Me.lblDatf20)
        Me.TabPage2.Controls.Add(Me.lblDatf22)
        Me.TabPage2.Controls.Add(Me.lblDatf19)
        Me.TabPage2.Controls.Add(Me.lblDatf26)
        Me.TabPage2.Controls.Add(Me.lblDatf14)
        Me.TabPage2.Controls.Add(Me.lblDatf13)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.txtDatf24)
        Me.TabPage2.Controls.Add(Me.txtDatf23)
        Me.TabPage2.Controls.Add(Me.txtDatf22)
        Me.TabPage2.Controls.Add(Me.txtDatf21)
        Me.TabPage2.Controls.Add(Me.txtDatf20)
        Me.TabPage2.Controls.Add(Me.txtDatf19)
        Me.TabPage2.Controls.Add(Me.txtDatf26)
        Me.TabPage2.Controls.Add(Me.txtDatf14)
        Me.TabPage2.Controls.Add(Me.txtDatf13)
        Me.TabPage2.Controls.Add(Me.txtDatf12)
        Me.TabPage2.Controls.Add(Me.lblDatf12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(368, 507)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Gray
        Me.Label70.Location = New System.Drawing.Point(232, 348)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(17, 12)
        Me.Label70.TabIndex = 30
        Me.Label70.Text = "度"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(232, 220)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(17, 12)
        Me.Label67.TabIndex = 19
        Me.Label67.Text = "度"
        '
        'chkOpt4
        '
        Me.chkOpt4.Location = New System.Drawing.Point(16, 376)
        Me.chkOpt4.Name = "chkOpt4"
        Me.chkOpt4.Size = New System.Drawing.Size(256, 16)
        Me.chkOpt4.TabIndex = 31
        Me.chkOpt4.Text = "壁体の応力計算時に壁面摩擦角を無視する"
        '
        'lblDatf24
        '
        Me.lblDatf24.AutoSize = True
        Me.lblDatf24.Location = New System.Drawing.Point(32, 348)
        Me.lblDatf24.Name = "lblDatf24"
        Me.lblDatf24.Size = New System.Drawing.Size(121, 12)
        Me.lblDatf24.TabIndex = 28
        Me.lblDatf24.Text = "前面の土の内部摩擦角"
        '
        'chkOpt3
        '
        Me.chkOpt3.Location = New System.Drawing.Point(16, 296)
        Me.chkOpt3.Name = "chkOpt3"
        Me.chkOpt3.Size = New System.Drawing.Size(212, 16)
        Me.chkOpt3.TabIndex = 24
        Me.chkOpt3.Text = "前面の土の受動土圧を考慮する"
        '
        'chkOpt2
        '
        Me.chkOpt2.Location = New System.Drawing.Point(16, 272)
        Me.chkOpt2.Name = "chkOpt2"
        Me.chkOpt2.Size = New System.Drawing.Size(212, 16)
        Me.chkOpt2.TabIndex = 23
        Me.chkOpt2.Text = "前面の土の重量を考慮する"
        '
        'chkOpt1
        '
        Me.chkOpt1.Location = New System.Drawing.Point(16, 168)
        Me.chkOpt1.Name = "chkOpt1"
        Me.chkOpt1.Size = New System.Drawing.Size(160, 16)
        Me.chkOpt1.TabIndex = 14
        Me.chkOpt1.Text = "すべり止め突起を設ける"
        '
        'chkOpt0
        '
        Me.chkOpt0.Location = New System.Drawing.Point(16, 120)
        Me.chkOpt0.Name = "chkOpt0"
        Me.chkOpt0.Size = New System.Drawing.Size(132, 20)
        Me.chkOpt0.TabIndex = 11
        Me.chkOpt0.Text = "地震時の検討を行う"
        '
        'lblDatf23
        '
        Me.lblDatf23.AutoSize = True
        Me.lblDatf23.Location = New System.Drawing.Point(32, 320)
        Me.lblDatf23.Name = "lblDatf23"
        Me.lblDatf23.Size = New System.Drawing.Size(85, 12)
        Me.lblDatf23.TabIndex = 25
        Me.lblDatf23.Text = "前面の土の重量"
        '
        'lblDatf21
        '
        Me.lblDatf21.AutoSize = True
        Me.lblDatf21.Location = New System.Drawing.Point(32, 220)
        Me.lblDatf21.Name = "lblDatf21"
        Me.lblDatf21.Size = New System.Drawing.Size(123, 12)
        Me.lblDatf21.TabIndex = 17
        Me.lblDatf21.Text = "支持地盤の内部摩擦角"
        '
        'lblDatf20
        '
        Me.lblDatf20.AutoSize = True
        Me.lblDatf20.Location = New System.Drawing.Point(32, 192)
        Me.lblDatf20.Name = "lblDatf20"
        Me.lblDatf20.Size = New System.Drawing.Size(138, 12)
        Me.lblDatf20.TabIndex = 15
        Me.lblDatf20.Text = "底版前端から突起前端まで"
        '
        'lblDatf22
        '
        Me.lblDatf22.AutoSize = True
        Me.lblDatf22.Location = New System.Drawing.Point(32, 248)
        Me.lblDatf22.Name = "lblDatf22"
        Me.lblDatf22.Size = New System.Drawing.Size(99, 12)
        Me.lblDatf22.TabIndex = 20
        Me.lblDatf22.Text = "支持地盤の粘着力"
        '
        'lblDatf19
        '
        Me.lblDatf19.AutoSize = True
        Me.lblDatf19.Location = New System.Drawing.Point(116, 144)
        Me.lblDatf19.Name = "lblDatf19"
        Me.lblDatf19.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf19.TabIndex = 12
        Me.lblDatf19.Text = "設計震度"
        '
        'lblDatf26
        '
        Me.lblDatf26.AutoSize = True
        Me.lblDatf26.Location = New System.Drawing.Point(16, 96)
        Me.lblDatf26.Name = "lblDatf26"
        Me.lblDatf26.Size = New System.Drawing.Size(141, 12)
        Me.lblDatf26.TabIndex = 8
        Me.lblDatf26.Text = "壁頂部に作用する追加重量"
        '
        'lblDatf14
        '
        Me.lblDatf14.AutoSize = True
        Me.lblDatf14.Location = New System.Drawing.Point(16, 68)
        Me.lblDatf14.Name = "lblDatf14"
        Me.lblDatf14.Size = New System.Drawing.Size(111, 12)
        Me.lblDatf14.TabIndex = 6
        Me.lblDatf14.Text = "壁体中間の設計位置"
        '
        'lblDatf13
        '
        Me.lblDatf13.AutoSize = True
        Me.lblDatf13.Location = New System.Drawing.Point(16, 40)
        Me.lblDatf13.Name = "lblDatf13"
        Me.lblDatf13.Size = New System.Drawing.Size(150, 12)
        Me.lblDatf13.TabIndex = 3
        Me.lblDatf13.Text = "底版面から引張鉄筋重心まで"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Gray
        Me.Label65.Location = New System.Drawing.Point(232, 320)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(40, 12)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "kN/m3"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(232, 192)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 12)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "mm"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(232, 44)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(23, 12)
        Me.Label68.TabIndex = 5
        Me.Label68.Text = "mm"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(232, 248)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 12)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "kN/m2"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(232, 96)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(19, 12)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "kN"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(232, 12)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(23, 12)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "mm"
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(180, 344)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 29
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(180, 316)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 26
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(180, 244)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 21
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(180, 216)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 18
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(180, 188)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 16
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(180, 140)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf19.TabIndex = 13
        Me.txtDatf19.Text = "Datf19"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(180, 92)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 9
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(180, 64)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf14.TabIndex = 7
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(180, 36)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 4
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(180, 8)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 1
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf12
        '
        Me.lblDatf12.AutoSize = True
        Me.lblDatf12.Location = New System.Drawing.Point(16, 12)
        Me.lblDatf12.Name = "lblDatf12"
        Me.lblDatf12.Size = New System.Drawing.Size(150, 12)
        Me.lblDatf12.TabIndex = 0
        Me.lblDatf12.Text = "壁体面から引張鉄筋重心まで"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(16, 250)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(57, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "計算結果"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radResult1)
        Me.Panel2.Controls.Add(Me.radResult0)
        Me.Panel2.Location = New System.Drawing.Point(76, 244)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(136, 26)
        Me.Panel2.TabIndex = 4
        '
        'radResult1
        '
        Me.radResult1.AutoSize = True
        Me.radResult1.Location = New System.Drawing.Point(60, 4)
        Me.radResult1.Name = "radResult1"
        Me.radResult1.Size = New System.Drawing.Size(59, 16)
        Me.radResult1.TabIndex = 1
        Me.radResult1.TabStop = True
        Me.radResult1.Text = "地震時"
        Me.radResult1.UseVisualStyleBackColor = True
        '
        'radResult0
        '
        Me.radResult0.AutoSize = True
        Me.radResult0.Checked = True
        Me.radResult0.Location = New System.Drawing.Point(4, 4)
        Me.radResult0.Name = "radResult0"
        Me.radResult0.Size = New System.Drawing.Size(47, 16)
        Me.radResult0.TabIndex = 0
        Me.radResult0.TabStop = True
        Me.radResult0.Text = "常時"
        Me.radResult0.UseVisualStyleBackColor = True
        '
        'PanelResult2
        '
        Me.PanelResult2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult2.Controls.Add(Me.Label61)
        Me.PanelResult2.Controls.Add(Me.lblResf18)
        Me.PanelResult2.Controls.Add(Me.LabelCol1)
        Me.PanelResult2.Controls.Add(Me.Label31)
        Me.PanelResult2.Controls.Add(Me.lblResf17)
        Me.PanelResult2.Controls.Add(Me.lblResf26)
        Me.PanelResult2.Controls.Add(Me.lblResf27)
        Me.PanelResult2.Controls.Add(Me.lblResf19)
        Me.PanelResult2.Controls.Add(Me.lblResf28)
        Me.PanelResult2.Controls.Add(Me.lblResf20)
        Me.PanelResult2.Controls.Add(Me.lblResf29)
        Me.PanelResult2.Controls.Add(Me.lblResf30)
        Me.PanelResult2.Controls.Add(Me.lblResf21)
        Me.PanelResult2.Controls.Add(Me.lblResf31)
        Me.PanelResult2.Controls.Add(Me.lblResf22)
        Me.PanelResult2.Controls.Add(Me.lblResf32)
        Me.PanelResult2.Controls.Add(Me.lblResf23)
        Me.PanelResult2.Controls.Add(Me.lblResf33)
        Me.PanelResult2.Controls.Add(Me.lblResf34)
        Me.PanelResult2.Controls.Add(Me.LabelPos1)
        Me.PanelResult2.Controls.Add(Me.Label63)
        Me.PanelResult2.Controls.Add(Me.Label30)
        Me.PanelResult2.Controls.Add(Me.LabelCol2)
        Me.PanelResult2.Controls.Add(Me.Label62)
        Me.PanelResult2.Controls.Add(Me.LabelPos4)
        Me.PanelResult2.Controls.Add(Me.LabelPos2)
        Me.PanelResult2.Controls.Add(Me.LabelPos3)
        Me.PanelResult2.Controls.Add(Me.Label64)
        Me.PanelResult2.Controls.Add(Me.LabelCol3)
        Me.PanelResult2.Controls.Add(Me.Label29)
        Me.PanelResult2.Controls.Add(Me.lblResf24)
        Me.PanelResult2.Controls.Add(Me.lblResf25)
        Me.PanelResult2.Location = New System.Drawing.Point(8, 404)
        Me.PanelResult2.Name = "PanelResult2"
        Me.PanelResult2.Size = New System.Drawing.Size(332, 136)
        Me.PanelResult2.TabIndex = 6
        '
        'picExp
        '
        Me.picExp.Image = Global.Rallevia.My.Resources.Resources.Rallevia_A
        Me.picExp.Location = New System.Drawing.Point(164, 64)
        Me.picExp.Name = "picExp"
        Me.picExp.Size = New System.Drawing.Size(170, 170)
        Me.picExp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExp.TabIndex = 14
        Me.picExp.TabStop = False
        '
        'picShape
        '
        Me.picShape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picShape.Location = New System.Drawing.Point(12, 76)
        Me.picShape.Name = "picShape"
        Me.picShape.Size = New System.Drawing.Size(140, 160)
        Me.picShape.TabIndex = 8
        Me.picShape.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 598)
        Me.Controls.Add(Me.PanelResult2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.picExp)
        Me.Controls.Add(Me.PanelResult1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkShowSahpe)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.picShape)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.LinkSelectBar)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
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
        Me.PanelResult1.ResumeLayout(False)
        Me.PanelResult1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelResult2.ResumeLayout(False)
        Me.PanelResult2.PerformLayout()
        CType(Me.picExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
