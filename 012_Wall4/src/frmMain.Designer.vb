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
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PanelResult = New System.Windows.Forms.Panel()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblResf36 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.LinkHiBar = New System.Windows.Forms.LinkLabel()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDatf12 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkGamma = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblDatf11 = New System.Windows.Forms.Label()
        Me.lblDatf10 = New System.Windows.Forms.Label()
        Me.lblDatf9 = New System.Windows.Forms.Label()
        Me.lblDatf8 = New System.Windows.Forms.Label()
        Me.lblDatf7 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.txtDatf6 = New System.Windows.Forms.TextBox()
        Me.txtDatf7 = New System.Windows.Forms.TextBox()
        Me.txtDatf8 = New System.Windows.Forms.TextBox()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.txtDatf9 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkDati7 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.chkDati13 = New System.Windows.Forms.CheckBox()
        Me.chkDati12 = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtDati11 = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.lblWBar2 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown()
        Me.cboWBar2 = New System.Windows.Forms.ComboBox()
        Me.txtDati14 = New System.Windows.Forms.NumericUpDown()
        Me.cboWBar1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDati15 = New System.Windows.Forms.NumericUpDown()
        Me.lblWBar1 = New System.Windows.Forms.Label()
        Me.cboBar22 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkDati6 = New System.Windows.Forms.CheckBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblDati1 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblDati0 = New System.Windows.Forms.Label()
        Me.cboBar21 = New System.Windows.Forms.ComboBox()
        Me.cboBar20 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtDatf3 = New System.Windows.Forms.TextBox()
        Me.txtDatf4 = New System.Windows.Forms.TextBox()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.txtDatf1 = New System.Windows.Forms.TextBox()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.txtDatf2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.txtDatf0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkShowGraph = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblWarning.Location = New System.Drawing.Point(52, 504)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(236, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 504)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.Label21)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.Label41)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label72)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label19)
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.Label30)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label73)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label74)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label75)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.Label70)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.Label33)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label54)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label38)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.Label40)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.Label44)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.Label51)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.Label67)
        Me.PanelResult.Controls.Add(Me.Label87)
        Me.PanelResult.Controls.Add(Me.Label100)
        Me.PanelResult.Controls.Add(Me.Label98)
        Me.PanelResult.Controls.Add(Me.Label85)
        Me.PanelResult.Controls.Add(Me.Label69)
        Me.PanelResult.Controls.Add(Me.Label103)
        Me.PanelResult.Controls.Add(Me.Label102)
        Me.PanelResult.Controls.Add(Me.Label71)
        Me.PanelResult.Controls.Add(Me.Label101)
        Me.PanelResult.Controls.Add(Me.Label96)
        Me.PanelResult.Controls.Add(Me.Label82)
        Me.PanelResult.Controls.Add(Me.Label68)
        Me.PanelResult.Controls.Add(Me.Label62)
        Me.PanelResult.Controls.Add(Me.Label79)
        Me.PanelResult.Controls.Add(Me.Label95)
        Me.PanelResult.Controls.Add(Me.Label94)
        Me.PanelResult.Controls.Add(Me.Label78)
        Me.PanelResult.Controls.Add(Me.Label66)
        Me.PanelResult.Controls.Add(Me.Label77)
        Me.PanelResult.Controls.Add(Me.Label89)
        Me.PanelResult.Controls.Add(Me.Label88)
        Me.PanelResult.Controls.Add(Me.Label76)
        Me.PanelResult.Controls.Add(Me.Label61)
        Me.PanelResult.Location = New System.Drawing.Point(8, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(280, 416)
        Me.PanelResult.TabIndex = 2
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf33.Location = New System.Drawing.Point(108, 392)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(52, 16)
        Me.lblResf33.TabIndex = 142
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf32
        '
        Me.lblResf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf32.Location = New System.Drawing.Point(156, 368)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(40, 16)
        Me.lblResf32.TabIndex = 141
        Me.lblResf32.Text = "32"
        '
        'lblResf31
        '
        Me.lblResf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf31.Location = New System.Drawing.Point(236, 352)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(40, 16)
        Me.lblResf31.TabIndex = 140
        Me.lblResf31.Text = "31"
        '
        'lblResf30
        '
        Me.lblResf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf30.Location = New System.Drawing.Point(156, 352)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(40, 16)
        Me.lblResf30.TabIndex = 139
        Me.lblResf30.Text = "30"
        '
        'lblResf29
        '
        Me.lblResf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf29.Location = New System.Drawing.Point(64, 368)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(40, 16)
        Me.lblResf29.TabIndex = 138
        Me.lblResf29.Text = "29"
        '
        'lblResf28
        '
        Me.lblResf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf28.Location = New System.Drawing.Point(64, 352)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(40, 16)
        Me.lblResf28.TabIndex = 137
        Me.lblResf28.Text = "28"
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(108, 308)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(52, 16)
        Me.lblResf27.TabIndex = 136
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(116, 252)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 14)
        Me.Label21.TabIndex = 124
        Me.Label21.Text = "σt"
        '
        'lblResf26
        '
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(208, 288)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(52, 16)
        Me.lblResf26.TabIndex = 135
        Me.lblResf26.Text = "26"
        '
        'lblResf25
        '
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(88, 288)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(52, 16)
        Me.lblResf25.TabIndex = 134
        Me.lblResf25.Text = "25"
        '
        'lblResf24
        '
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(208, 272)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(52, 16)
        Me.lblResf24.TabIndex = 133
        Me.lblResf24.Text = "24"
        '
        'lblResf23
        '
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(88, 272)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(52, 16)
        Me.lblResf23.TabIndex = 132
        Me.lblResf23.Text = "23"
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.Transparent
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(192, 252)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(40, 16)
        Me.lblResf22.TabIndex = 131
        Me.lblResf22.Text = "22"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(40, 308)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(28, 14)
        Me.Label41.TabIndex = 130
        Me.Label41.Text = "MA "
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(144, 288)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 14)
        Me.Label35.TabIndex = 129
        Me.Label35.Text = "M2"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(144, 272)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 14)
        Me.Label27.TabIndex = 128
        Me.Label27.Text = "M1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(40, 288)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 14)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "N2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(40, 272)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 14)
        Me.Label24.TabIndex = 126
        Me.Label24.Text = "N1"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(16, 392)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(17, 12)
        Me.Label72.TabIndex = 125
        Me.Label72.Text = "→"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 272)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 125
        Me.Label23.Text = "→"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(116, 236)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 14)
        Me.Label16.TabIndex = 123
        Me.Label16.Text = "σc"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 252)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 14)
        Me.Label19.TabIndex = 122
        Me.Label19.Text = "dt"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(16, 236)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 14)
        Me.Label18.TabIndex = 121
        Me.Label18.Text = "de"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 120
        Me.Label17.Text = "→"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(132, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 14)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "min ( fti )"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(40, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 14)
        Me.Label29.TabIndex = 118
        Me.Label29.Text = "MA"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(16, 156)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 117
        Me.Label30.Text = "→"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(116, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 14)
        Me.Label31.TabIndex = 96
        Me.Label31.Text = "σc"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(40, 156)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(22, 14)
        Me.Label73.TabIndex = 114
        Me.Label73.Text = "N1"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(56, 392)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 14)
        Me.Label47.TabIndex = 103
        Me.Label47.Text = "QA"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(32, 80)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(22, 14)
        Me.Label74.TabIndex = 115
        Me.Label74.Text = "N3"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(108, 352)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 14)
        Me.Label48.TabIndex = 104
        Me.Label48.Text = "Qw"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(108, 368)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 14)
        Me.Label43.TabIndex = 95
        Me.Label43.Text = "Qc"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(16, 368)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(23, 14)
        Me.Label49.TabIndex = 106
        Me.Label49.Text = "Q2"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(8, 28)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(25, 14)
        Me.Label75.TabIndex = 116
        Me.Label75.Text = "Σat"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(8, 216)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(108, 12)
        Me.Label50.TabIndex = 107
        Me.Label50.Text = "･ 右側引張時の検討"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(140, 172)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 14)
        Me.Label32.TabIndex = 99
        Me.Label32.Text = "M2"
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.Transparent
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(192, 236)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(40, 16)
        Me.lblResf21.TabIndex = 92
        Me.lblResf21.Text = "21"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(8, 8)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(171, 13)
        Me.Label70.TabIndex = 113
        Me.Label70.Text = "柱断面の中心から断面図心まで e"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.Transparent
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(64, 252)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(40, 16)
        Me.lblResf20.TabIndex = 91
        Me.lblResf20.Text = "20"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(16, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 14)
        Me.Label33.TabIndex = 100
        Me.Label33.Text = "dt"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(116, 136)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 14)
        Me.Label34.TabIndex = 93
        Me.Label34.Text = "σt"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(200, 352)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 14)
        Me.Label54.TabIndex = 112
        Me.Label54.Text = "ps"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(16, 352)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 14)
        Me.Label46.TabIndex = 101
        Me.Label46.Text = "Q1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(16, 120)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 14)
        Me.Label38.TabIndex = 109
        Me.Label38.Text = "de"
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.Transparent
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(64, 236)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(40, 16)
        Me.lblResf19.TabIndex = 90
        Me.lblResf19.Text = "19"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(8, 100)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(109, 12)
        Me.Label40.TabIndex = 111
        Me.Label40.Text = "・ 左側引張時の検討"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(12, 332)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(161, 12)
        Me.Label45.TabIndex = 98
        Me.Label45.Text = "・　短期のせん断力に関する検討"
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.Transparent
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(192, 120)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(40, 16)
        Me.lblResf11.TabIndex = 82
        Me.lblResf11.Text = "11"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(40, 172)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(22, 14)
        Me.Label44.TabIndex = 97
        Me.Label44.Text = "N2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(140, 80)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 14)
        Me.Label37.TabIndex = 102
        Me.Label37.Text = "M3"
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.Transparent
        Me.lblResf36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf36.Location = New System.Drawing.Point(168, 392)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(104, 16)
        Me.lblResf36.TabIndex = 89
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.Transparent
        Me.lblResf35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf35.Location = New System.Drawing.Point(168, 308)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(104, 16)
        Me.lblResf35.TabIndex = 89
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.Transparent
        Me.lblResf34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf34.Location = New System.Drawing.Point(168, 192)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(104, 16)
        Me.lblResf34.TabIndex = 89
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.Transparent
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(124, 216)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(120, 16)
        Me.lblResf18.TabIndex = 89
        Me.lblResf18.Text = "18"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(16, 44)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 14)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "A"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(32, 64)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(23, 14)
        Me.Label42.TabIndex = 110
        Me.Label42.Text = "NT"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(140, 64)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 14)
        Me.Label51.TabIndex = 105
        Me.Label51.Text = "MT"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(140, 156)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(23, 14)
        Me.Label52.TabIndex = 94
        Me.Label52.Text = "M1"
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(108, 192)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(52, 16)
        Me.lblResf17.TabIndex = 88
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.Transparent
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(204, 172)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(52, 16)
        Me.lblResf16.TabIndex = 87
        Me.lblResf16.Text = "16"
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.Transparent
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(84, 172)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(52, 16)
        Me.lblResf15.TabIndex = 86
        Me.lblResf15.Text = "15"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.Transparent
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(204, 156)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(52, 16)
        Me.lblResf14.TabIndex = 85
        Me.lblResf14.Text = "14"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.Transparent
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(64, 136)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(40, 16)
        Me.lblResf10.TabIndex = 81
        Me.lblResf10.Text = "10"
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.Transparent
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(84, 156)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(52, 16)
        Me.lblResf13.TabIndex = 84
        Me.lblResf13.Text = "13"
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.Transparent
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(64, 120)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 80
        Me.lblResf9.Text = "9"
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.Transparent
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(192, 136)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 83
        Me.lblResf12.Text = "12"
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.Transparent
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(124, 100)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(120, 16)
        Me.lblResf8.TabIndex = 79
        Me.lblResf8.Text = "8"
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.Transparent
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(204, 80)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(52, 16)
        Me.lblResf7.TabIndex = 78
        Me.lblResf7.Text = "7"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.Transparent
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(80, 80)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(52, 16)
        Me.lblResf6.TabIndex = 77
        Me.lblResf6.Text = "6"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.Transparent
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(204, 64)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(52, 16)
        Me.lblResf5.TabIndex = 76
        Me.lblResf5.Text = "5"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.Transparent
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(80, 64)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(52, 16)
        Me.lblResf4.TabIndex = 75
        Me.lblResf4.Text = "4"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(76, 44)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(60, 16)
        Me.lblResf3.TabIndex = 74
        Me.lblResf3.Text = "3"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(240, 28)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2.TabIndex = 73
        Me.lblResf2.Text = "2"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(76, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(60, 16)
        Me.lblResf1.TabIndex = 72
        Me.lblResf1.Text = "1"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(212, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(40, 16)
        Me.lblResf0.TabIndex = 71
        Me.lblResf0.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(40, 46)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 20
        Me.Label67.Text = "mm2"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Gray
        Me.Label87.Location = New System.Drawing.Point(68, 194)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(33, 12)
        Me.Label87.TabIndex = 20
        Me.Label87.Text = "kN･m"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Gray
        Me.Label100.Location = New System.Drawing.Point(68, 310)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(33, 12)
        Me.Label100.TabIndex = 20
        Me.Label100.Text = "kN･m"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Gray
        Me.Label98.Location = New System.Drawing.Point(168, 274)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(33, 12)
        Me.Label98.TabIndex = 20
        Me.Label98.Text = "kN･m"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Gray
        Me.Label85.Location = New System.Drawing.Point(164, 158)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(33, 12)
        Me.Label85.TabIndex = 20
        Me.Label85.Text = "kN･m"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(164, 66)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(33, 12)
        Me.Label69.TabIndex = 20
        Me.Label69.Text = "kN･m"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.Gray
        Me.Label103.Location = New System.Drawing.Point(220, 352)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(11, 12)
        Me.Label103.TabIndex = 20
        Me.Label103.Text = "%"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Gray
        Me.Label102.Location = New System.Drawing.Point(134, 354)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(19, 12)
        Me.Label102.TabIndex = 20
        Me.Label102.Text = "kN"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(80, 394)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(19, 12)
        Me.Label71.TabIndex = 20
        Me.Label71.Text = "kN"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Gray
        Me.Label101.Location = New System.Drawing.Point(40, 354)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(19, 12)
        Me.Label101.TabIndex = 20
        Me.Label101.Text = "kN"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Gray
        Me.Label96.Location = New System.Drawing.Point(64, 274)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(19, 12)
        Me.Label96.TabIndex = 20
        Me.Label96.Text = "kN"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Gray
        Me.Label82.Location = New System.Drawing.Point(60, 158)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(19, 12)
        Me.Label82.TabIndex = 20
        Me.Label82.Text = "kN"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(56, 66)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 12)
        Me.Label68.TabIndex = 20
        Me.Label68.Text = "kN"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(40, 30)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 20
        Me.Label62.Text = "mm2"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.Color.Gray
        Me.Label79.Location = New System.Drawing.Point(144, 138)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(43, 12)
        Me.Label79.TabIndex = 20
        Me.Label79.Text = "N/mm2"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.Gray
        Me.Label95.Location = New System.Drawing.Point(144, 254)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(43, 12)
        Me.Label95.TabIndex = 20
        Me.Label95.Text = "N/mm2"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Gray
        Me.Label94.Location = New System.Drawing.Point(144, 238)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(43, 12)
        Me.Label94.TabIndex = 20
        Me.Label94.Text = "N/mm2"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(144, 122)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(43, 12)
        Me.Label78.TabIndex = 20
        Me.Label78.Text = "N/mm2"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(192, 30)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(43, 12)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "N/mm2"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(36, 138)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(23, 12)
        Me.Label77.TabIndex = 20
        Me.Label77.Text = "mm"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.Gray
        Me.Label89.Location = New System.Drawing.Point(36, 252)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 12)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "mm"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Gray
        Me.Label88.Location = New System.Drawing.Point(36, 238)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(23, 12)
        Me.Label88.TabIndex = 20
        Me.Label88.Text = "mm"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(36, 122)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(23, 12)
        Me.Label76.TabIndex = 20
        Me.Label76.Text = "mm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(184, 10)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(23, 12)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "mm"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(248, 468)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 83
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'LinkHiBar
        '
        Me.LinkHiBar.AutoSize = True
        Me.LinkHiBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHiBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkHiBar.Location = New System.Drawing.Point(304, 240)
        Me.LinkHiBar.Name = "LinkHiBar"
        Me.LinkHiBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkHiBar.TabIndex = 33
        Me.LinkHiBar.TabStop = True
        Me.LinkHiBar.Text = "高強度筋の詳細"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(252, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "表題"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(16, 60)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(57, 12)
        Me.Label104.TabIndex = 1
        Me.Label104.Text = "計算結果"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblDatf12)
        Me.Panel2.Controls.Add(Me.LinkBarMat)
        Me.Panel2.Controls.Add(Me.txtDatf12)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.chkGamma)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.LinkHiBar)
        Me.Panel2.Controls.Add(Me.lblDatf11)
        Me.Panel2.Controls.Add(Me.lblDatf10)
        Me.Panel2.Controls.Add(Me.lblDatf9)
        Me.Panel2.Controls.Add(Me.lblDatf8)
        Me.Panel2.Controls.Add(Me.lblDatf7)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblDatf6)
        Me.Panel2.Controls.Add(Me.txtDatf11)
        Me.Panel2.Controls.Add(Me.Label81)
        Me.Panel2.Controls.Add(Me.Label80)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtDatf10)
        Me.Panel2.Controls.Add(Me.txtDatf6)
        Me.Panel2.Controls.Add(Me.txtDatf7)
        Me.Panel2.Controls.Add(Me.txtDatf8)
        Me.Panel2.Controls.Add(Me.txtFc)
        Me.Panel2.Controls.Add(Me.txtDatf9)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.chkDati7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label93)
        Me.Panel2.Controls.Add(Me.chkDati13)
        Me.Panel2.Controls.Add(Me.chkDati12)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.txtDati11)
        Me.Panel2.Controls.Add(Me.Label92)
        Me.Panel2.Controls.Add(Me.lblWBar2)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label83)
        Me.Panel2.Controls.Add(Me.txtDati9)
        Me.Panel2.Controls.Add(Me.cboWBar2)
        Me.Panel2.Controls.Add(Me.txtDati14)
        Me.Panel2.Controls.Add(Me.cboWBar1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtDati15)
        Me.Panel2.Controls.Add(Me.lblWBar1)
        Me.Panel2.Controls.Add(Me.cboBar22)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.chkDati6)
        Me.Panel2.Controls.Add(Me.Label65)
        Me.Panel2.Controls.Add(Me.Label64)
        Me.Panel2.Controls.Add(Me.Label63)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.lblDati1)
        Me.Panel2.Controls.Add(Me.Label91)
        Me.Panel2.Controls.Add(Me.Label90)
        Me.Panel2.Controls.Add(Me.lblDati0)
        Me.Panel2.Controls.Add(Me.cboBar21)
        Me.Panel2.Controls.Add(Me.cboBar20)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.txtDati0)
        Me.Panel2.Controls.Add(Me.txtDati5)
        Me.Panel2.Controls.Add(Me.txtDati1)
        Me.Panel2.Controls.Add(Me.txtDati3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lblDatf4)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.txtDatf3)
        Me.Panel2.Controls.Add(Me.txtDatf4)
        Me.Panel2.Controls.Add(Me.lblDatf3)
        Me.Panel2.Controls.Add(Me.lblDatf1)
        Me.Panel2.Controls.Add(Me.txtDatf1)
        Me.Panel2.Controls.Add(Me.lblDatf2)
        Me.Panel2.Controls.Add(Me.txtDatf2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblDatf0)
        Me.Panel2.Controls.Add(Me.txtDatf0)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtTitle)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Location = New System.Drawing.Point(292, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(436, 492)
        Me.Panel2.TabIndex = 0
        '
        'lblDatf12
        '
        Me.lblDatf12.AutoSize = True
        Me.lblDatf12.Location = New System.Drawing.Point(72, 468)
        Me.lblDatf12.Name = "lblDatf12"
        Me.lblDatf12.Size = New System.Drawing.Size(79, 12)
        Me.lblDatf12.TabIndex = 81
        Me.lblDatf12.Text = "鉄筋のかぶり厚"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.Location = New System.Drawing.Point(164, 464)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf12.TabIndex = 82
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(156, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(230, 130)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 82
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(212, 440)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "N/mm2"
        '
        'chkGamma
        '
        Me.chkGamma.Location = New System.Drawing.Point(268, 440)
        Me.chkGamma.Name = "chkGamma"
        Me.chkGamma.Size = New System.Drawing.Size(112, 16)
        Me.chkGamma.TabIndex = 80
        Me.chkGamma.Text = "軽量コンクリート"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(72, 440)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "コンクリート Fc"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(212, 468)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 84
        Me.Label11.Text = "mm"
        '
        'lblDatf11
        '
        Me.lblDatf11.AutoSize = True
        Me.lblDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf11.Location = New System.Drawing.Point(338, 408)
        Me.lblDatf11.Name = "lblDatf11"
        Me.lblDatf11.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf11.TabIndex = 73
        Me.lblDatf11.Text = "QS"
        '
        'lblDatf10
        '
        Me.lblDatf10.AutoSize = True
        Me.lblDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf10.Location = New System.Drawing.Point(234, 408)
        Me.lblDatf10.Name = "lblDatf10"
        Me.lblDatf10.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf10.TabIndex = 70
        Me.lblDatf10.Text = "MS"
        '
        'lblDatf9
        '
        Me.lblDatf9.AutoSize = True
        Me.lblDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf9.Location = New System.Drawing.Point(138, 408)
        Me.lblDatf9.Name = "lblDatf9"
        Me.lblDatf9.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf9.TabIndex = 67
        Me.lblDatf9.Text = "NS"
        '
        'lblDatf8
        '
        Me.lblDatf8.AutoSize = True
        Me.lblDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf8.Location = New System.Drawing.Point(338, 380)
        Me.lblDatf8.Name = "lblDatf8"
        Me.lblDatf8.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf8.TabIndex = 63
        Me.lblDatf8.Text = "QS"
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf7.Location = New System.Drawing.Point(234, 380)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf7.TabIndex = 60
        Me.lblDatf7.Text = "MS"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(212, 408)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 12)
        Me.Label53.TabIndex = 69
        Me.Label53.Text = "kN"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(212, 380)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "kN"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf6.Location = New System.Drawing.Point(138, 380)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf6.TabIndex = 57
        Me.lblDatf6.Text = "NS"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.Location = New System.Drawing.Point(364, 404)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 74
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(72, 380)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(67, 14)
        Me.Label81.TabIndex = 56
        Me.Label81.Text = "左側引張時"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(72, 408)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(67, 14)
        Me.Label80.TabIndex = 66
        Me.Label80.Text = "右側引張時"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(308, 408)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(30, 12)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "kN.m"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(308, 380)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 12)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "kN.m"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(260, 404)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 71
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(164, 376)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf6.TabIndex = 58
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(260, 376)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf7.TabIndex = 61
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf8
        '
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(364, 376)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf8.TabIndex = 64
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(164, 436)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 78
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf9
        '
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(164, 404)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf9.TabIndex = 68
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(412, 408)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 12)
        Me.Label59.TabIndex = 75
        Me.Label59.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(412, 380)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 12)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "kN"
        '
        'chkDati7
        '
        Me.chkDati7.AutoSize = True
        Me.chkDati7.Location = New System.Drawing.Point(288, 320)
        Me.chkDati7.Name = "chkDati7"
        Me.chkDati7.Size = New System.Drawing.Size(139, 16)
        Me.chkDati7.TabIndex = 47
        Me.chkDati7.Text = "縦筋の引張耐力を無視"
        Me.chkDati7.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "横筋"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(260, 348)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(37, 13)
        Me.Label93.TabIndex = 51
        Me.Label93.Text = "1段目"
        '
        'chkDati13
        '
        Me.chkDati13.AutoSize = True
        Me.chkDati13.Location = New System.Drawing.Point(288, 272)
        Me.chkDati13.Name = "chkDati13"
        Me.chkDati13.Size = New System.Drawing.Size(86, 16)
        Me.chkDati13.TabIndex = 45
        Me.chkDati13.Text = "シングル配筋"
        Me.chkDati13.UseVisualStyleBackColor = True
        '
        'chkDati12
        '
        Me.chkDati12.AutoSize = True
        Me.chkDati12.Location = New System.Drawing.Point(288, 296)
        Me.chkDati12.Name = "chkDati12"
        Me.chkDati12.Size = New System.Drawing.Size(101, 16)
        Me.chkDati12.TabIndex = 46
        Me.chkDati12.Text = "縦横とも同配筋"
        Me.chkDati12.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(344, 348)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(37, 13)
        Me.Label60.TabIndex = 53
        Me.Label60.Text = "2段目"
        '
        'txtDati11
        '
        Me.txtDati11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati11.Location = New System.Drawing.Point(228, 296)
        Me.txtDati11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati11.Name = "txtDati11"
        Me.txtDati11.Size = New System.Drawing.Size(48, 22)
        Me.txtDati11.TabIndex = 44
        Me.txtDati11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati11.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(72, 300)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(29, 12)
        Me.Label92.TabIndex = 40
        Me.Label92.Text = "縦筋"
        '
        'lblWBar2
        '
        Me.lblWBar2.AutoSize = True
        Me.lblWBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWBar2.Location = New System.Drawing.Point(104, 298)
        Me.lblWBar2.Name = "lblWBar2"
        Me.lblWBar2.Size = New System.Drawing.Size(22, 14)
        Me.lblWBar2.TabIndex = 41
        Me.lblWBar2.Text = "2 -"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(72, 348)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 12)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "曲げ補強筋径"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(212, 300)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(13, 12)
        Me.Label83.TabIndex = 43
        Me.Label83.Text = "@"
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(228, 268)
        Me.txtDati9.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(48, 22)
        Me.txtDati9.TabIndex = 39
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati9.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'cboWBar2
        '
        Me.cboWBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWBar2.FormattingEnabled = True
        Me.cboWBar2.Location = New System.Drawing.Point(132, 296)
        Me.cboWBar2.Name = "cboWBar2"
        Me.cboWBar2.Size = New System.Drawing.Size(76, 22)
        Me.cboWBar2.TabIndex = 42
        '
        'txtDati14
        '
        Me.txtDati14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati14.Location = New System.Drawing.Point(300, 344)
        Me.txtDati14.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati14.Name = "txtDati14"
        Me.txtDati14.Size = New System.Drawing.Size(36, 22)
        Me.txtDati14.TabIndex = 52
        Me.txtDati14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboWBar1
        '
        Me.cboWBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWBar1.Location = New System.Drawing.Point(132, 268)
        Me.cboWBar1.Name = "cboWBar1"
        Me.cboWBar1.Size = New System.Drawing.Size(76, 22)
        Me.cboWBar1.TabIndex = 37
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(212, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "@"
        '
        'txtDati15
        '
        Me.txtDati15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati15.Location = New System.Drawing.Point(384, 344)
        Me.txtDati15.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati15.Name = "txtDati15"
        Me.txtDati15.Size = New System.Drawing.Size(36, 22)
        Me.txtDati15.TabIndex = 54
        Me.txtDati15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblWBar1
        '
        Me.lblWBar1.AutoSize = True
        Me.lblWBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWBar1.Location = New System.Drawing.Point(104, 270)
        Me.lblWBar1.Name = "lblWBar1"
        Me.lblWBar1.Size = New System.Drawing.Size(22, 14)
        Me.lblWBar1.TabIndex = 36
        Me.lblWBar1.Text = "2 -"
        '
        'cboBar22
        '
        Me.cboBar22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar22.Location = New System.Drawing.Point(152, 344)
        Me.cboBar22.Name = "cboBar22"
        Me.cboBar22.Size = New System.Drawing.Size(56, 22)
        Me.cboBar22.TabIndex = 49
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(224, 350)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "本数"
        '
        'chkDati6
        '
        Me.chkDati6.AutoSize = True
        Me.chkDati6.Location = New System.Drawing.Point(304, 212)
        Me.chkDati6.Name = "chkDati6"
        Me.chkDati6.Size = New System.Drawing.Size(105, 16)
        Me.chkDati6.TabIndex = 26
        Me.chkDati6.Text = "直交鉄筋を無視"
        Me.chkDati6.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 440)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(59, 14)
        Me.Label65.TabIndex = 76
        Me.Label65.Text = "使用材料"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 380)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 14)
        Me.Label64.TabIndex = 55
        Me.Label64.Text = "設計応力"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(8, 272)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 12)
        Me.Label63.TabIndex = 34
        Me.Label63.Text = "壁の配筋"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 12)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "柱の配筋"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(72, 184)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 12)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "主筋"
        '
        'lblDati1
        '
        Me.lblDati1.AutoSize = True
        Me.lblDati1.Location = New System.Drawing.Point(176, 212)
        Me.lblDati1.Name = "lblDati1"
        Me.lblDati1.Size = New System.Drawing.Size(77, 12)
        Me.lblDati1.TabIndex = 24
        Me.lblDati1.Text = "直交鉄筋本数"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(152, 240)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(11, 12)
        Me.Label91.TabIndex = 29
        Me.Label91.Text = "-"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(72, 240)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(40, 14)
        Me.Label90.TabIndex = 27
        Me.Label90.Text = "HOOP"
        '
        'lblDati0
        '
        Me.lblDati0.AutoSize = True
        Me.lblDati0.Location = New System.Drawing.Point(176, 184)
        Me.lblDati0.Name = "lblDati0"
        Me.lblDati0.Size = New System.Drawing.Size(77, 12)
        Me.lblDati0.TabIndex = 22
        Me.lblDati0.Text = "引張鉄筋本数"
        '
        'cboBar21
        '
        Me.cboBar21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar21.Location = New System.Drawing.Point(168, 236)
        Me.cboBar21.Name = "cboBar21"
        Me.cboBar21.Size = New System.Drawing.Size(56, 22)
        Me.cboBar21.TabIndex = 30
        '
        'cboBar20
        '
        Me.cboBar20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar20.Location = New System.Drawing.Point(108, 180)
        Me.cboBar20.Name = "cboBar20"
        Me.cboBar20.Size = New System.Drawing.Size(56, 22)
        Me.cboBar20.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(228, 240)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 12)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "@"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati0.Location = New System.Drawing.Point(256, 180)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(36, 22)
        Me.txtDati0.TabIndex = 23
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati0.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(244, 236)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(48, 22)
        Me.txtDati5.TabIndex = 32
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(256, 208)
        Me.txtDati1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 22)
        Me.txtDati1.TabIndex = 25
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(112, 236)
        Me.txtDati3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati3.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(36, 22)
        Me.txtDati3.TabIndex = 28
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(124, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(124, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "mm"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 12)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "柱断面"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(124, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "mm"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Location = New System.Drawing.Point(8, 152)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf4.TabIndex = 16
        Me.lblDatf4.Text = "壁厚"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 96)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 12)
        Me.Label57.TabIndex = 9
        Me.Label57.Text = "壁長"
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.Location = New System.Drawing.Point(76, 120)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf3.TabIndex = 14
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(76, 148)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf4.TabIndex = 17
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Location = New System.Drawing.Point(56, 124)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(17, 12)
        Me.lblDatf3.TabIndex = 13
        Me.lblDatf3.Text = "右"
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(56, 68)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf1.TabIndex = 6
        Me.lblDatf1.Text = "D"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(76, 64)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf1.TabIndex = 7
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(56, 96)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(17, 12)
        Me.lblDatf2.TabIndex = 10
        Me.lblDatf2.Text = "左"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(76, 92)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf2.TabIndex = 11
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(124, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "mm"
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(56, 40)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf0.TabIndex = 3
        Me.lblDatf0.Text = "B"
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(76, 36)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf0.TabIndex = 4
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(124, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "mm"
        '
        'LinkShowGraph
        '
        Me.LinkShowGraph.AutoSize = True
        Me.LinkShowGraph.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowGraph.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowGraph.Location = New System.Drawing.Point(208, 532)
        Me.LinkShowGraph.Name = "LinkShowGraph"
        Me.LinkShowGraph.Size = New System.Drawing.Size(75, 12)
        Me.LinkShowGraph.TabIndex = 7
        Me.LinkShowGraph.TabStop = True
        Me.LinkShowGraph.Text = "耐力線の表示"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 558)
        Me.Controls.Add(Me.LinkShowGraph)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label104)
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
        Me.PanelResult.ResumeLayout(False)
        Me.PanelResult.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
