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
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PanelResult1 = New System.Windows.Forms.Panel
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageInp1 = New System.Windows.Forms.TabPage
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkGamma = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.LinkHiBar = New System.Windows.Forms.LinkLabel
        Me.lblDatf10 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDatf5 = New System.Windows.Forms.TextBox
        Me.lblDatf5 = New System.Windows.Forms.Label
        Me.lblDatf4 = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.txtDatf4 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.cboMethod = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblDatf11 = New System.Windows.Forms.Label
        Me.chkDati21 = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkDati48 = New System.Windows.Forms.CheckBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.cboWBar2 = New System.Windows.Forms.ComboBox
        Me.txtDati20 = New System.Windows.Forms.NumericUpDown
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.lblWBar2 = New System.Windows.Forms.Label
        Me.lblWBar1 = New System.Windows.Forms.Label
        Me.chkDati18 = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboBar24 = New System.Windows.Forms.ComboBox
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.cboBar23 = New System.Windows.Forms.ComboBox
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboWBar1 = New System.Windows.Forms.ComboBox
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtDatf8 = New System.Windows.Forms.TextBox
        Me.txtDatf9 = New System.Windows.Forms.TextBox
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.lblDatf7 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblDatf6 = New System.Windows.Forms.Label
        Me.txtDatf6 = New System.Windows.Forms.TextBox
        Me.txtDatf7 = New System.Windows.Forms.TextBox
        Me.lblDatf1 = New System.Windows.Forms.Label
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDatf2 = New System.Windows.Forms.Label
        Me.txtDatf2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDatf0 = New System.Windows.Forms.Label
        Me.txtDatf0 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPageInp2 = New System.Windows.Forms.TabPage
        Me.Label65 = New System.Windows.Forms.Label
        Me.cboBar28 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtDatf24 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.lblDatf24 = New System.Windows.Forms.Label
        Me.txtDati43 = New System.Windows.Forms.NumericUpDown
        Me.chkDati36 = New System.Windows.Forms.CheckBox
        Me.chkDati35 = New System.Windows.Forms.CheckBox
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.chkDati23 = New System.Windows.Forms.CheckBox
        Me.chkDati34 = New System.Windows.Forms.CheckBox
        Me.lblDatf17 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.cboBar27 = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtDati41 = New System.Windows.Forms.NumericUpDown
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.lblDatf16 = New System.Windows.Forms.Label
        Me.chkDati33 = New System.Windows.Forms.CheckBox
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.chkDati32 = New System.Windows.Forms.CheckBox
        Me.lblDatf15 = New System.Windows.Forms.Label
        Me.chkDati31 = New System.Windows.Forms.CheckBox
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.chkR3 = New System.Windows.Forms.CheckBox
        Me.chkDati22 = New System.Windows.Forms.CheckBox
        Me.chkDati30 = New System.Windows.Forms.CheckBox
        Me.chkDati28 = New System.Windows.Forms.CheckBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.cboBar22 = New System.Windows.Forms.ComboBox
        Me.cboBar20 = New System.Windows.Forms.ComboBox
        Me.chkDati29 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDati39 = New System.Windows.Forms.NumericUpDown
        Me.Label59 = New System.Windows.Forms.Label
        Me.cboBar26 = New System.Windows.Forms.ComboBox
        Me.chkDati25 = New System.Windows.Forms.CheckBox
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.chkDati27 = New System.Windows.Forms.CheckBox
        Me.chkDati26 = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtDati37 = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboBar25 = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.lblDati1 = New System.Windows.Forms.Label
        Me.lblDati3 = New System.Windows.Forms.Label
        Me.cboBar21 = New System.Windows.Forms.ComboBox
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.lblDati2 = New System.Windows.Forms.Label
        Me.txtDati46 = New System.Windows.Forms.NumericUpDown
        Me.lblDati46 = New System.Windows.Forms.Label
        Me.txtDati45 = New System.Windows.Forms.NumericUpDown
        Me.lblDati45 = New System.Windows.Forms.Label
        Me.chkDati47 = New System.Windows.Forms.CheckBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.lblDatf19 = New System.Windows.Forms.Label
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.chkDati24 = New System.Windows.Forms.CheckBox
        Me.lblDatf18 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PanelResult2 = New System.Windows.Forms.Panel
        Me.lblResf26 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        CType(Me.txtDati20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
        CType(Me.txtDati43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelResult2.SuspendLayout()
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
        Me.MenuStrip1.TabIndex = 8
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
        Me.ToolStrip1.TabIndex = 7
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
        Me.btnPutData.Size = New System.Drawing.Size(55, 24)
        Me.btnPutData.Text = "確定"
        '
        'btnCalc
        '
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(55, 24)
        Me.btnCalc.Text = "計算"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(60, 484)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(228, 44)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 484)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "情報"
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult1.Controls.Add(Me.Label79)
        Me.PanelResult1.Controls.Add(Me.Label77)
        Me.PanelResult1.Controls.Add(Me.Label75)
        Me.PanelResult1.Controls.Add(Me.Label74)
        Me.PanelResult1.Controls.Add(Me.Label73)
        Me.PanelResult1.Controls.Add(Me.Label70)
        Me.PanelResult1.Controls.Add(Me.Label54)
        Me.PanelResult1.Controls.Add(Me.Label41)
        Me.PanelResult1.Controls.Add(Me.Label40)
        Me.PanelResult1.Controls.Add(Me.Label39)
        Me.PanelResult1.Controls.Add(Me.Label38)
        Me.PanelResult1.Controls.Add(Me.Label62)
        Me.PanelResult1.Controls.Add(Me.Label35)
        Me.PanelResult1.Controls.Add(Me.Label42)
        Me.PanelResult1.Controls.Add(Me.Label43)
        Me.PanelResult1.Controls.Add(Me.Label44)
        Me.PanelResult1.Controls.Add(Me.Label45)
        Me.PanelResult1.Controls.Add(Me.Label46)
        Me.PanelResult1.Controls.Add(Me.lblResf17)
        Me.PanelResult1.Controls.Add(Me.Label47)
        Me.PanelResult1.Controls.Add(Me.lblResf16)
        Me.PanelResult1.Controls.Add(Me.Label48)
        Me.PanelResult1.Controls.Add(Me.Label49)
        Me.PanelResult1.Controls.Add(Me.lblResf15)
        Me.PanelResult1.Controls.Add(Me.lblResf11)
        Me.PanelResult1.Controls.Add(Me.lblResf14)
        Me.PanelResult1.Controls.Add(Me.lblResf10)
        Me.PanelResult1.Controls.Add(Me.lblResf13)
        Me.PanelResult1.Controls.Add(Me.lblResf9)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.lblResf8)
        Me.PanelResult1.Controls.Add(Me.lblResf7)
        Me.PanelResult1.Controls.Add(Me.lblResf6)
        Me.PanelResult1.Controls.Add(Me.lblResf5)
        Me.PanelResult1.Controls.Add(Me.lblResf4)
        Me.PanelResult1.Controls.Add(Me.lblResf3)
        Me.PanelResult1.Controls.Add(Me.lblResf2)
        Me.PanelResult1.Controls.Add(Me.lblResf1)
        Me.PanelResult1.Controls.Add(Me.lblResf0)
        Me.PanelResult1.Controls.Add(Me.Label51)
        Me.PanelResult1.Controls.Add(Me.Label52)
        Me.PanelResult1.Controls.Add(Me.Label66)
        Me.PanelResult1.Controls.Add(Me.Label64)
        Me.PanelResult1.Controls.Add(Me.Label61)
        Me.PanelResult1.Controls.Add(Me.Label53)
        Me.PanelResult1.Controls.Add(Me.Label50)
        Me.PanelResult1.Location = New System.Drawing.Point(12, 80)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(280, 204)
        Me.PanelResult1.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(8, 180)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 14)
        Me.Label79.TabIndex = 82
        Me.Label79.Text = "→ r ･ QA"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(68, 48)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(35, 14)
        Me.Label77.TabIndex = 81
        Me.Label77.Text = "→ ps"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(148, 30)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 80
        Me.Label75.Text = "縦筋"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(68, 28)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(29, 12)
        Me.Label74.TabIndex = 79
        Me.Label74.Text = "横筋"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(148, 8)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(16, 14)
        Me.Label73.TabIndex = 78
        Me.Label73.Text = "le"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(8, 8)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 14)
        Me.Label70.TabIndex = 77
        Me.Label70.Text = "壁の長さ l"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(208, 136)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(18, 14)
        Me.Label54.TabIndex = 76
        Me.Label54.Text = "r3"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(160, 180)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(23, 14)
        Me.Label41.TabIndex = 75
        Me.Label41.Text = "Qd"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(12, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 14)
        Me.Label40.TabIndex = 74
        Me.Label40.Text = "QA"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(80, 136)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 14)
        Me.Label39.TabIndex = 73
        Me.Label39.Text = "r1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(8, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 72
        Me.Label38.Text = "鉄筋比"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(264, 92)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(12, 14)
        Me.Label62.TabIndex = 71
        Me.Label62.Text = ")"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(264, 156)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(12, 14)
        Me.Label35.TabIndex = 71
        Me.Label35.Text = ")"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(200, 156)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(22, 14)
        Me.Label42.TabIndex = 70
        Me.Label42.Text = "( λ"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(190, 92)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(33, 14)
        Me.Label43.TabIndex = 69
        Me.Label43.Text = "Σ Qc"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(104, 92)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(46, 14)
        Me.Label44.TabIndex = 68
        Me.Label44.Text = "( Σ Qw"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(12, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 14)
        Me.Label45.TabIndex = 67
        Me.Label45.Text = "Q2"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(12, 72)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 14)
        Me.Label46.TabIndex = 66
        Me.Label46.Text = "Q1"
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.Transparent
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(184, 180)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(40, 16)
        Me.lblResf17.TabIndex = 62
        Me.lblResf17.Text = "17"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(80, 156)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 14)
        Me.Label47.TabIndex = 65
        Me.Label47.Text = "→  r"
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.Transparent
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(136, 180)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(24, 16)
        Me.lblResf16.TabIndex = 61
        Me.lblResf16.Text = "16"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(144, 136)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(18, 14)
        Me.Label48.TabIndex = 64
        Me.Label48.Text = "r2"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(8, 136)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 12)
        Me.Label49.TabIndex = 63
        Me.Label49.Text = "開口低減率"
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(88, 180)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf15.TabIndex = 60
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.Transparent
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(164, 136)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(36, 16)
        Me.lblResf11.TabIndex = 56
        Me.lblResf11.Text = "11"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.Transparent
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(228, 156)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(36, 16)
        Me.lblResf14.TabIndex = 59
        Me.lblResf14.Text = "14"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.Transparent
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(100, 136)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(36, 16)
        Me.lblResf10.TabIndex = 55
        Me.lblResf10.Text = "10"
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.Transparent
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(116, 156)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf13.TabIndex = 58
        Me.lblResf13.Text = "13"
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(60, 112)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 54
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.Transparent
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(228, 136)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(36, 16)
        Me.lblResf12.TabIndex = 57
        Me.lblResf12.Text = "12"
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.Transparent
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(224, 92)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(40, 16)
        Me.lblResf8.TabIndex = 53
        Me.lblResf8.Text = "8"
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.Transparent
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(152, 92)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf7.TabIndex = 52
        Me.lblResf7.Text = "7"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(60, 92)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(40, 16)
        Me.lblResf6.TabIndex = 51
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(60, 72)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(40, 16)
        Me.lblResf5.TabIndex = 50
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.Transparent
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(112, 48)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 49
        Me.lblResf4.Text = "4"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(184, 28)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(52, 18)
        Me.lblResf3.TabIndex = 48
        Me.lblResf3.Text = "3"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(104, 26)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 18)
        Me.lblResf2.TabIndex = 47
        Me.lblResf2.Text = "2"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(192, 8)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(40, 16)
        Me.lblResf1.TabIndex = 46
        Me.lblResf1.Text = "1"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(96, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(40, 16)
        Me.lblResf0.TabIndex = 45
        Me.lblResf0.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(164, 10)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 12)
        Me.Label51.TabIndex = 102
        Me.Label51.Text = "mm"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(52, 28)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 102
        Me.Label52.Text = "%"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(64, 180)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(19, 12)
        Me.Label66.TabIndex = 102
        Me.Label66.Text = "kN"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Gray
        Me.Label64.Location = New System.Drawing.Point(36, 114)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(19, 12)
        Me.Label64.TabIndex = 102
        Me.Label64.Text = "kN"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(36, 94)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(19, 12)
        Me.Label61.TabIndex = 102
        Me.Label61.Text = "kN"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(36, 74)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 12)
        Me.Label53.TabIndex = 102
        Me.Label53.Text = "kN"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(68, 10)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(23, 12)
        Me.Label50.TabIndex = 102
        Me.Label50.Text = "mm"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Location = New System.Drawing.Point(300, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(424, 492)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.chkGamma)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.LinkHiBar)
        Me.TabPageInp1.Controls.Add(Me.lblDatf10)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.txtDatf5)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.lblDatf4)
        Me.TabPageInp1.Controls.Add(Me.txtFc)
        Me.TabPageInp1.Controls.Add(Me.txtDatf4)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.cboMethod)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.lblDatf11)
        Me.TabPageInp1.Controls.Add(Me.chkDati21)
        Me.TabPageInp1.Controls.Add(Me.Label28)
        Me.TabPageInp1.Controls.Add(Me.chkDati48)
        Me.TabPageInp1.Controls.Add(Me.Label87)
        Me.TabPageInp1.Controls.Add(Me.Label86)
        Me.TabPageInp1.Controls.Add(Me.cboWBar2)
        Me.TabPageInp1.Controls.Add(Me.txtDati20)
        Me.TabPageInp1.Controls.Add(Me.Label83)
        Me.TabPageInp1.Controls.Add(Me.Label60)
        Me.TabPageInp1.Controls.Add(Me.lblWBar2)
        Me.TabPageInp1.Controls.Add(Me.lblWBar1)
        Me.TabPageInp1.Controls.Add(Me.chkDati18)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.Label26)
        Me.TabPageInp1.Controls.Add(Me.txtDati7)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.cboBar24)
        Me.TabPageInp1.Controls.Add(Me.txtDati6)
        Me.TabPageInp1.Controls.Add(Me.txtDati5)
        Me.TabPageInp1.Controls.Add(Me.cboBar23)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.Label16)
        Me.TabPageInp1.Controls.Add(Me.cboWBar1)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label105)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.Label82)
        Me.TabPageInp1.Controls.Add(Me.Label56)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.Label55)
        Me.TabPageInp1.Controls.Add(Me.Label81)
        Me.TabPageInp1.Controls.Add(Me.txtDatf8)
        Me.TabPageInp1.Controls.Add(Me.txtDatf9)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.Label57)
        Me.TabPageInp1.Controls.Add(Me.lblDatf7)
        Me.TabPageInp1.Controls.Add(Me.Label80)
        Me.TabPageInp1.Controls.Add(Me.lblDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf7)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf1)
        Me.TabPageInp1.Controls.Add(Me.Label2)
        Me.TabPageInp1.Controls.Add(Me.lblDatf2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf2)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Controls.Add(Me.txtDatf0)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(416, 466)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "基本入力"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(72, 444)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 77
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(204, 420)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "N/mm2"
        '
        'chkGamma
        '
        Me.chkGamma.Location = New System.Drawing.Point(256, 416)
        Me.chkGamma.Name = "chkGamma"
        Me.chkGamma.Size = New System.Drawing.Size(108, 20)
        Me.chkGamma.TabIndex = 76
        Me.chkGamma.Text = "軽量コンクリート"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(72, 420)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 73
        Me.Label13.Text = "コンクリート Fc"
        '
        'LinkHiBar
        '
        Me.LinkHiBar.AutoSize = True
        Me.LinkHiBar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHiBar.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkHiBar.Location = New System.Drawing.Point(72, 340)
        Me.LinkHiBar.Name = "LinkHiBar"
        Me.LinkHiBar.Size = New System.Drawing.Size(87, 12)
        Me.LinkHiBar.TabIndex = 63
        Me.LinkHiBar.TabStop = True
        Me.LinkHiBar.Text = "高強度筋の詳細"
        '
        'lblDatf10
        '
        Me.lblDatf10.AutoSize = True
        Me.lblDatf10.Location = New System.Drawing.Point(72, 364)
        Me.lblDatf10.Name = "lblDatf10"
        Me.lblDatf10.Size = New System.Drawing.Size(73, 12)
        Me.lblDatf10.TabIndex = 65
        Me.lblDatf10.Text = "短期せん断力"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(324, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 12)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "m"
        '
        'txtDatf5
        '
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(276, 172)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf5.TabIndex = 34
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(176, 176)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(94, 13)
        Me.lblDatf5.TabIndex = 33
        Me.lblDatf5.Text = "開口部の高さ hop"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(176, 148)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(82, 13)
        Me.lblDatf4.TabIndex = 30
        Me.lblDatf4.Text = "開口部の幅 lop"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(156, 416)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 74
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(276, 144)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf4.TabIndex = 31
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(324, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 12)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "m"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(156, 360)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 66
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(308, 360)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 69
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMethod
        '
        Me.cboMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMethod.Items.AddRange(New Object() {"Q1 と Q2 の大きい方", "Q1 の値", "Q2 の値"})
        Me.cboMethod.Location = New System.Drawing.Point(156, 388)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(136, 21)
        Me.cboMethod.TabIndex = 71
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(204, 364)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "kN"
        '
        'lblDatf11
        '
        Me.lblDatf11.AutoSize = True
        Me.lblDatf11.Location = New System.Drawing.Point(236, 364)
        Me.lblDatf11.Name = "lblDatf11"
        Me.lblDatf11.Size = New System.Drawing.Size(65, 12)
        Me.lblDatf11.TabIndex = 68
        Me.lblDatf11.Text = "応力割増率"
        '
        'chkDati21
        '
        Me.chkDati21.AutoSize = True
        Me.chkDati21.Location = New System.Drawing.Point(72, 148)
        Me.chkDati21.Name = "chkDati21"
        Me.chkDati21.Size = New System.Drawing.Size(101, 16)
        Me.chkDati21.TabIndex = 29
        Me.chkDati21.Text = "開口が存在する"
        Me.chkDati21.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(72, 392)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 12)
        Me.Label28.TabIndex = 70
        Me.Label28.Text = "耐力の採用値"
        '
        'chkDati48
        '
        Me.chkDati48.AutoSize = True
        Me.chkDati48.Location = New System.Drawing.Point(216, 260)
        Me.chkDati48.Name = "chkDati48"
        Me.chkDati48.Size = New System.Drawing.Size(86, 16)
        Me.chkDati48.TabIndex = 49
        Me.chkDati48.Text = "シングル配筋"
        Me.chkDati48.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(104, 236)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 12)
        Me.Label87.TabIndex = 43
        Me.Label87.Text = "縦筋"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(104, 208)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 38
        Me.Label86.Text = "横筋"
        '
        'cboWBar2
        '
        Me.cboWBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWBar2.FormattingEnabled = True
        Me.cboWBar2.Location = New System.Drawing.Point(168, 232)
        Me.cboWBar2.Name = "cboWBar2"
        Me.cboWBar2.Size = New System.Drawing.Size(72, 22)
        Me.cboWBar2.TabIndex = 45
        '
        'txtDati20
        '
        Me.txtDati20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati20.Location = New System.Drawing.Point(260, 232)
        Me.txtDati20.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati20.Name = "txtDati20"
        Me.txtDati20.Size = New System.Drawing.Size(52, 22)
        Me.txtDati20.TabIndex = 47
        Me.txtDati20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati20.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(244, 236)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(13, 12)
        Me.Label83.TabIndex = 46
        Me.Label83.Text = "@"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(72, 288)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(52, 14)
        Me.Label60.TabIndex = 50
        Me.Label60.Text = "HOOP筋"
        '
        'lblWBar2
        '
        Me.lblWBar2.AutoSize = True
        Me.lblWBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWBar2.Location = New System.Drawing.Point(140, 236)
        Me.lblWBar2.Name = "lblWBar2"
        Me.lblWBar2.Size = New System.Drawing.Size(22, 14)
        Me.lblWBar2.TabIndex = 44
        Me.lblWBar2.Text = "2 -"
        '
        'lblWBar1
        '
        Me.lblWBar1.AutoSize = True
        Me.lblWBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWBar1.Location = New System.Drawing.Point(140, 208)
        Me.lblWBar1.Name = "lblWBar1"
        Me.lblWBar1.Size = New System.Drawing.Size(22, 14)
        Me.lblWBar1.TabIndex = 39
        Me.lblWBar1.Text = "2 -"
        '
        'chkDati18
        '
        Me.chkDati18.AutoSize = True
        Me.chkDati18.Location = New System.Drawing.Point(108, 260)
        Me.chkDati18.Name = "chkDati18"
        Me.chkDati18.Size = New System.Drawing.Size(101, 16)
        Me.chkDati18.TabIndex = 48
        Me.chkDati18.Text = "縦横とも同配筋"
        Me.chkDati18.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(128, 316)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 12)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "右側の柱"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(128, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 12)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "左側の柱"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(304, 316)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 12)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "@"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(304, 288)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 12)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "@"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(224, 316)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 12)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "-"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(72, 208)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 37
        Me.Label26.Text = "壁筋"
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(320, 312)
        Me.txtDati7.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(52, 22)
        Me.txtDati7.TabIndex = 62
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(224, 288)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "-"
        '
        'cboBar24
        '
        Me.cboBar24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar24.Location = New System.Drawing.Point(236, 312)
        Me.cboBar24.Name = "cboBar24"
        Me.cboBar24.Size = New System.Drawing.Size(64, 22)
        Me.cboBar24.TabIndex = 60
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(184, 312)
        Me.txtDati6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati6.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(36, 22)
        Me.txtDati6.TabIndex = 58
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati6.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(320, 284)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(52, 22)
        Me.txtDati5.TabIndex = 56
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'cboBar23
        '
        Me.cboBar23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar23.Location = New System.Drawing.Point(236, 284)
        Me.cboBar23.Name = "cboBar23"
        Me.cboBar23.Size = New System.Drawing.Size(64, 22)
        Me.cboBar23.TabIndex = 54
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(184, 284)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(36, 22)
        Me.txtDati4.TabIndex = 52
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(244, 208)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 12)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "@"
        '
        'cboWBar1
        '
        Me.cboWBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWBar1.Location = New System.Drawing.Point(168, 204)
        Me.cboWBar1.Name = "cboWBar1"
        Me.cboWBar1.Size = New System.Drawing.Size(72, 22)
        Me.cboWBar1.TabIndex = 40
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati0.Location = New System.Drawing.Point(260, 204)
        Me.txtDati0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(52, 22)
        Me.txtDati0.TabIndex = 42
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati0.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(172, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(172, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "mm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 422)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "使用材料"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 364)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "設計応力"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(12, 148)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(44, 12)
        Me.Label105.TabIndex = 28
        Me.Label105.Text = "開口部"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "配筋"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Gray
        Me.Label82.Location = New System.Drawing.Point(324, 92)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 12)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "m"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(12, 120)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 12)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "右側の柱"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(324, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 12)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "m"
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.Location = New System.Drawing.Point(276, 116)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf14.TabIndex = 26
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(12, 92)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(51, 12)
        Me.Label55.TabIndex = 13
        Me.Label55.Text = "左側の柱"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(252, 120)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "右"
        '
        'txtDatf8
        '
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf8.Location = New System.Drawing.Point(68, 116)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf8.TabIndex = 17
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf9
        '
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf9.Location = New System.Drawing.Point(124, 116)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf9.TabIndex = 18
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.Location = New System.Drawing.Point(276, 88)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf13.TabIndex = 23
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(200, 92)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 12)
        Me.Label57.TabIndex = 21
        Me.Label57.Text = "そで壁長"
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf7.Location = New System.Drawing.Point(140, 66)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf7.TabIndex = 12
        Me.lblDatf7.Text = "D"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(252, 92)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 12)
        Me.Label80.TabIndex = 22
        Me.Label80.Text = "左"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf6.Location = New System.Drawing.Point(84, 66)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf6.TabIndex = 11
        Me.lblDatf6.Text = "B"
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(68, 88)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf6.TabIndex = 14
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(124, 88)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf7.TabIndex = 15
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Location = New System.Drawing.Point(12, 44)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(45, 12)
        Me.lblDatf1.TabIndex = 2
        Me.lblDatf1.Text = "スパン長"
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(68, 40)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf1.TabIndex = 3
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(116, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "m"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(140, 44)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf2.TabIndex = 5
        Me.lblDatf2.Text = "階高"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(172, 40)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf2.TabIndex = 6
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(220, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "m"
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Location = New System.Drawing.Point(244, 44)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(29, 12)
        Me.lblDatf0.TabIndex = 8
        Me.lblDatf0.Text = "壁厚"
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(276, 40)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf0.TabIndex = 9
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(324, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "mm"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(68, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(252, 22)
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
        Me.TabPageInp2.Controls.Add(Me.Label65)
        Me.TabPageInp2.Controls.Add(Me.cboBar28)
        Me.TabPageInp2.Controls.Add(Me.Label85)
        Me.TabPageInp2.Controls.Add(Me.txtDatf24)
        Me.TabPageInp2.Controls.Add(Me.Label76)
        Me.TabPageInp2.Controls.Add(Me.lblDatf24)
        Me.TabPageInp2.Controls.Add(Me.txtDati43)
        Me.TabPageInp2.Controls.Add(Me.chkDati36)
        Me.TabPageInp2.Controls.Add(Me.chkDati35)
        Me.TabPageInp2.Controls.Add(Me.txtDatf17)
        Me.TabPageInp2.Controls.Add(Me.chkDati23)
        Me.TabPageInp2.Controls.Add(Me.chkDati34)
        Me.TabPageInp2.Controls.Add(Me.lblDatf17)
        Me.TabPageInp2.Controls.Add(Me.txtDatf23)
        Me.TabPageInp2.Controls.Add(Me.cboBar27)
        Me.TabPageInp2.Controls.Add(Me.Label84)
        Me.TabPageInp2.Controls.Add(Me.Label63)
        Me.TabPageInp2.Controls.Add(Me.txtDati41)
        Me.TabPageInp2.Controls.Add(Me.txtDatf16)
        Me.TabPageInp2.Controls.Add(Me.Label32)
        Me.TabPageInp2.Controls.Add(Me.Label72)
        Me.TabPageInp2.Controls.Add(Me.lblDatf16)
        Me.TabPageInp2.Controls.Add(Me.chkDati33)
        Me.TabPageInp2.Controls.Add(Me.txtDatf15)
        Me.TabPageInp2.Controls.Add(Me.chkDati32)
        Me.TabPageInp2.Controls.Add(Me.lblDatf15)
        Me.TabPageInp2.Controls.Add(Me.chkDati31)
        Me.TabPageInp2.Controls.Add(Me.txtDatf22)
        Me.TabPageInp2.Controls.Add(Me.chkR3)
        Me.TabPageInp2.Controls.Add(Me.chkDati22)
        Me.TabPageInp2.Controls.Add(Me.chkDati30)
        Me.TabPageInp2.Controls.Add(Me.chkDati28)
        Me.TabPageInp2.Controls.Add(Me.Label78)
        Me.TabPageInp2.Controls.Add(Me.Label58)
        Me.TabPageInp2.Controls.Add(Me.txtDatf21)
        Me.TabPageInp2.Controls.Add(Me.cboBar22)
        Me.TabPageInp2.Controls.Add(Me.cboBar20)
        Me.TabPageInp2.Controls.Add(Me.chkDati29)
        Me.TabPageInp2.Controls.Add(Me.Label18)
        Me.TabPageInp2.Controls.Add(Me.txtDati39)
        Me.TabPageInp2.Controls.Add(Me.Label59)
        Me.TabPageInp2.Controls.Add(Me.cboBar26)
        Me.TabPageInp2.Controls.Add(Me.chkDati25)
        Me.TabPageInp2.Controls.Add(Me.txtDatf20)
        Me.TabPageInp2.Controls.Add(Me.chkDati27)
        Me.TabPageInp2.Controls.Add(Me.chkDati26)
        Me.TabPageInp2.Controls.Add(Me.Label71)
        Me.TabPageInp2.Controls.Add(Me.Label23)
        Me.TabPageInp2.Controls.Add(Me.Label37)
        Me.TabPageInp2.Controls.Add(Me.Label33)
        Me.TabPageInp2.Controls.Add(Me.txtDati37)
        Me.TabPageInp2.Controls.Add(Me.Label30)
        Me.TabPageInp2.Controls.Add(Me.cboBar25)
        Me.TabPageInp2.Controls.Add(Me.Label29)
        Me.TabPageInp2.Controls.Add(Me.Label34)
        Me.TabPageInp2.Controls.Add(Me.Label31)
        Me.TabPageInp2.Controls.Add(Me.Label19)
        Me.TabPageInp2.Controls.Add(Me.Label27)
        Me.TabPageInp2.Controls.Add(Me.txtDati2)
        Me.TabPageInp2.Controls.Add(Me.txtDati3)
        Me.TabPageInp2.Controls.Add(Me.lblDati1)
        Me.TabPageInp2.Controls.Add(Me.lblDati3)
        Me.TabPageInp2.Controls.Add(Me.cboBar21)
        Me.TabPageInp2.Controls.Add(Me.txtDati1)
        Me.TabPageInp2.Controls.Add(Me.lblDati2)
        Me.TabPageInp2.Controls.Add(Me.txtDati46)
        Me.TabPageInp2.Controls.Add(Me.lblDati46)
        Me.TabPageInp2.Controls.Add(Me.txtDati45)
        Me.TabPageInp2.Controls.Add(Me.lblDati45)
        Me.TabPageInp2.Controls.Add(Me.chkDati47)
        Me.TabPageInp2.Controls.Add(Me.Label68)
        Me.TabPageInp2.Controls.Add(Me.Label67)
        Me.TabPageInp2.Controls.Add(Me.txtDatf19)
        Me.TabPageInp2.Controls.Add(Me.lblDatf19)
        Me.TabPageInp2.Controls.Add(Me.txtDatf18)
        Me.TabPageInp2.Controls.Add(Me.chkDati24)
        Me.TabPageInp2.Controls.Add(Me.lblDatf18)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(416, 466)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "開口低減率と開口補強筋の設定"
        Me.TabPageInp2.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Gray
        Me.Label65.Location = New System.Drawing.Point(308, 76)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(14, 12)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "m"
        '
        'cboBar28
        '
        Me.cboBar28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar28.FormattingEnabled = True
        Me.cboBar28.Location = New System.Drawing.Point(260, 436)
        Me.cboBar28.Name = "cboBar28"
        Me.cboBar28.Size = New System.Drawing.Size(48, 22)
        Me.cboBar28.TabIndex = 76
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(248, 440)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(11, 12)
        Me.Label85.TabIndex = 75
        Me.Label85.Text = "-"
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.Location = New System.Drawing.Point(260, 72)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf24.TabIndex = 11
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(388, 412)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(23, 12)
        Me.Label76.TabIndex = 72
        Me.Label76.Text = "mm"
        '
        'lblDatf24
        '
        Me.lblDatf24.AutoSize = True
        Me.lblDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf24.Location = New System.Drawing.Point(236, 76)
        Me.lblDatf24.Name = "lblDatf24"
        Me.lblDatf24.Size = New System.Drawing.Size(16, 14)
        Me.lblDatf24.TabIndex = 10
        Me.lblDatf24.Text = "lo"
        '
        'txtDati43
        '
        Me.txtDati43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati43.Location = New System.Drawing.Point(204, 436)
        Me.txtDati43.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati43.Name = "txtDati43"
        Me.txtDati43.Size = New System.Drawing.Size(40, 22)
        Me.txtDati43.TabIndex = 74
        Me.txtDati43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDati36
        '
        Me.chkDati36.AutoSize = True
        Me.chkDati36.Location = New System.Drawing.Point(128, 436)
        Me.chkDati36.Name = "chkDati36"
        Me.chkDati36.Size = New System.Drawing.Size(70, 16)
        Me.chkDati36.TabIndex = 73
        Me.chkDati36.Text = "右の梁筋"
        Me.chkDati36.UseVisualStyleBackColor = True
        '
        'chkDati35
        '
        Me.chkDati35.AutoSize = True
        Me.chkDati35.Location = New System.Drawing.Point(228, 412)
        Me.chkDati35.Name = "chkDati35"
        Me.chkDati35.Size = New System.Drawing.Size(116, 16)
        Me.chkDati35.TabIndex = 70
        Me.chkDati35.Text = "右の幅内の壁横筋"
        Me.chkDati35.UseVisualStyleBackColor = True
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.Location = New System.Drawing.Point(348, 72)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf17.TabIndex = 13
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDati23
        '
        Me.chkDati23.AutoSize = True
        Me.chkDati23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDati23.Location = New System.Drawing.Point(276, 48)
        Me.chkDati23.Name = "chkDati23"
        Me.chkDati23.Size = New System.Drawing.Size(133, 17)
        Me.chkDati23.TabIndex = 3
        Me.chkDati23.Text = "λ の値を直接入力する"
        Me.chkDati23.UseVisualStyleBackColor = True
        '
        'chkDati34
        '
        Me.chkDati34.AutoSize = True
        Me.chkDati34.Location = New System.Drawing.Point(128, 412)
        Me.chkDati34.Name = "chkDati34"
        Me.chkDati34.Size = New System.Drawing.Size(96, 16)
        Me.chkDati34.TabIndex = 69
        Me.chkDati34.Text = "開口補強横筋"
        Me.chkDati34.UseVisualStyleBackColor = True
        '
        'lblDatf17
        '
        Me.lblDatf17.AutoSize = True
        Me.lblDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf17.Location = New System.Drawing.Point(328, 76)
        Me.lblDatf17.Name = "lblDatf17"
        Me.lblDatf17.Size = New System.Drawing.Size(13, 14)
        Me.lblDatf17.TabIndex = 14
        Me.lblDatf17.Text = "λ"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.Location = New System.Drawing.Point(348, 408)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(36, 22)
        Me.txtDatf23.TabIndex = 71
        Me.txtDatf23.Text = "23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBar27
        '
        Me.cboBar27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar27.FormattingEnabled = True
        Me.cboBar27.Location = New System.Drawing.Point(260, 384)
        Me.cboBar27.Name = "cboBar27"
        Me.cboBar27.Size = New System.Drawing.Size(48, 22)
        Me.cboBar27.TabIndex = 67
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(248, 388)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(11, 12)
        Me.Label84.TabIndex = 66
        Me.Label84.Text = "-"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Gray
        Me.Label63.Location = New System.Drawing.Point(212, 76)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(14, 12)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "m"
        '
        'txtDati41
        '
        Me.txtDati41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati41.Location = New System.Drawing.Point(204, 384)
        Me.txtDati41.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati41.Name = "txtDati41"
        Me.txtDati41.Size = New System.Drawing.Size(40, 22)
        Me.txtDati41.TabIndex = 65
        Me.txtDati41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.Location = New System.Drawing.Point(164, 72)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf16.TabIndex = 8
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(116, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 12)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "m"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(388, 360)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(23, 12)
        Me.Label72.TabIndex = 63
        Me.Label72.Text = "mm"
        '
        'lblDatf16
        '
        Me.lblDatf16.AutoSize = True
        Me.lblDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf16.Location = New System.Drawing.Point(136, 76)
        Me.lblDatf16.Name = "lblDatf16"
        Me.lblDatf16.Size = New System.Drawing.Size(21, 14)
        Me.lblDatf16.TabIndex = 7
        Me.lblDatf16.Text = "Σh"
        '
        'chkDati33
        '
        Me.chkDati33.AutoSize = True
        Me.chkDati33.Location = New System.Drawing.Point(128, 384)
        Me.chkDati33.Name = "chkDati33"
        Me.chkDati33.Size = New System.Drawing.Size(70, 16)
        Me.chkDati33.TabIndex = 64
        Me.chkDati33.Text = "右の梁筋"
        Me.chkDati33.UseVisualStyleBackColor = True
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.Location = New System.Drawing.Point(68, 72)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf15.TabIndex = 5
        Me.txtDatf15.Text = "Datf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDati32
        '
        Me.chkDati32.AutoSize = True
        Me.chkDati32.Location = New System.Drawing.Point(228, 360)
        Me.chkDati32.Name = "chkDati32"
        Me.chkDati32.Size = New System.Drawing.Size(116, 16)
        Me.chkDati32.TabIndex = 61
        Me.chkDati32.Text = "右の幅内の壁横筋"
        Me.chkDati32.UseVisualStyleBackColor = True
        '
        'lblDatf15
        '
        Me.lblDatf15.AutoSize = True
        Me.lblDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf15.Location = New System.Drawing.Point(36, 76)
        Me.lblDatf15.Name = "lblDatf15"
        Me.lblDatf15.Size = New System.Drawing.Size(28, 14)
        Me.lblDatf15.TabIndex = 4
        Me.lblDatf15.Text = "Σho"
        '
        'chkDati31
        '
        Me.chkDati31.AutoSize = True
        Me.chkDati31.Location = New System.Drawing.Point(128, 360)
        Me.chkDati31.Name = "chkDati31"
        Me.chkDati31.Size = New System.Drawing.Size(96, 16)
        Me.chkDati31.TabIndex = 60
        Me.chkDati31.Text = "開口補強横筋"
        Me.chkDati31.UseVisualStyleBackColor = True
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.Location = New System.Drawing.Point(348, 356)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(36, 22)
        Me.txtDatf22.TabIndex = 62
        Me.txtDatf22.Text = "22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkR3
        '
        Me.chkR3.AutoSize = True
        Me.chkR3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkR3.Location = New System.Drawing.Point(20, 28)
        Me.chkR3.Name = "chkR3"
        Me.chkR3.Size = New System.Drawing.Size(154, 17)
        Me.chkR3.TabIndex = 1
        Me.chkR3.Text = "開口低減率 r3 を適用する"
        Me.chkR3.UseVisualStyleBackColor = True
        '
        'chkDati22
        '
        Me.chkDati22.AutoSize = True
        Me.chkDati22.Location = New System.Drawing.Point(20, 48)
        Me.chkDati22.Name = "chkDati22"
        Me.chkDati22.Size = New System.Drawing.Size(243, 16)
        Me.chkDati22.TabIndex = 2
        Me.chkDati22.Text = "ピロティの直上階または中間階の単層壁である"
        Me.chkDati22.UseVisualStyleBackColor = True
        '
        'chkDati30
        '
        Me.chkDati30.AutoSize = True
        Me.chkDati30.Location = New System.Drawing.Point(128, 332)
        Me.chkDati30.Name = "chkDati30"
        Me.chkDati30.Size = New System.Drawing.Size(70, 16)
        Me.chkDati30.TabIndex = 55
        Me.chkDati30.Text = "右の柱筋"
        Me.chkDati30.UseVisualStyleBackColor = True
        '
        'chkDati28
        '
        Me.chkDati28.AutoSize = True
        Me.chkDati28.Location = New System.Drawing.Point(128, 308)
        Me.chkDati28.Name = "chkDati28"
        Me.chkDati28.Size = New System.Drawing.Size(96, 16)
        Me.chkDati28.TabIndex = 51
        Me.chkDati28.Text = "開口補強縦筋"
        Me.chkDati28.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(388, 308)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(23, 12)
        Me.Label78.TabIndex = 54
        Me.Label78.Text = "mm"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(248, 336)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 57
        Me.Label58.Text = "-"
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.Location = New System.Drawing.Point(348, 304)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(36, 22)
        Me.txtDatf21.TabIndex = 53
        Me.txtDatf21.Text = "21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboBar22
        '
        Me.cboBar22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar22.Location = New System.Drawing.Point(200, 227)
        Me.cboBar22.Name = "cboBar22"
        Me.cboBar22.Size = New System.Drawing.Size(48, 22)
        Me.cboBar22.TabIndex = 40
        '
        'cboBar20
        '
        Me.cboBar20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar20.Location = New System.Drawing.Point(200, 199)
        Me.cboBar20.Name = "cboBar20"
        Me.cboBar20.Size = New System.Drawing.Size(48, 22)
        Me.cboBar20.TabIndex = 32
        '
        'chkDati29
        '
        Me.chkDati29.AutoSize = True
        Me.chkDati29.Location = New System.Drawing.Point(228, 308)
        Me.chkDati29.Name = "chkDati29"
        Me.chkDati29.Size = New System.Drawing.Size(116, 16)
        Me.chkDati29.TabIndex = 52
        Me.chkDati29.Text = "右の幅内の壁縦筋"
        Me.chkDati29.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(188, 203)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 12)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "-"
        '
        'txtDati39
        '
        Me.txtDati39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati39.Location = New System.Drawing.Point(204, 332)
        Me.txtDati39.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati39.Name = "txtDati39"
        Me.txtDati39.Size = New System.Drawing.Size(40, 22)
        Me.txtDati39.TabIndex = 56
        Me.txtDati39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(188, 231)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 39
        Me.Label59.Text = "-"
        '
        'cboBar26
        '
        Me.cboBar26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar26.FormattingEnabled = True
        Me.cboBar26.Location = New System.Drawing.Point(260, 332)
        Me.cboBar26.Name = "cboBar26"
        Me.cboBar26.Size = New System.Drawing.Size(48, 22)
        Me.cboBar26.TabIndex = 58
        '
        'chkDati25
        '
        Me.chkDati25.AutoSize = True
        Me.chkDati25.Location = New System.Drawing.Point(128, 256)
        Me.chkDati25.Name = "chkDati25"
        Me.chkDati25.Size = New System.Drawing.Size(96, 16)
        Me.chkDati25.TabIndex = 42
        Me.chkDati25.Text = "開口補強縦筋"
        Me.chkDati25.UseVisualStyleBackColor = True
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.Location = New System.Drawing.Point(348, 252)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(36, 22)
        Me.txtDatf20.TabIndex = 44
        Me.txtDatf20.Text = "20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDati27
        '
        Me.chkDati27.AutoSize = True
        Me.chkDati27.Location = New System.Drawing.Point(128, 280)
        Me.chkDati27.Name = "chkDati27"
        Me.chkDati27.Size = New System.Drawing.Size(70, 16)
        Me.chkDati27.TabIndex = 46
        Me.chkDati27.Text = "右の柱筋"
        Me.chkDati27.UseVisualStyleBackColor = True
        '
        'chkDati26
        '
        Me.chkDati26.AutoSize = True
        Me.chkDati26.Location = New System.Drawing.Point(228, 256)
        Me.chkDati26.Name = "chkDati26"
        Me.chkDati26.Size = New System.Drawing.Size(116, 16)
        Me.chkDati26.TabIndex = 43
        Me.chkDati26.Text = "右の幅内の壁縦筋"
        Me.chkDati26.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(388, 256)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(23, 12)
        Me.Label71.TabIndex = 45
        Me.Label71.Text = "mm"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(248, 284)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(11, 12)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "-"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(20, 412)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 12)
        Me.Label37.TabIndex = 68
        Me.Label37.Text = "開口下側の補強筋"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(20, 360)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(99, 12)
        Me.Label33.TabIndex = 59
        Me.Label33.Text = "開口上側の補強筋"
        '
        'txtDati37
        '
        Me.txtDati37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati37.Location = New System.Drawing.Point(204, 280)
        Me.txtDati37.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati37.Name = "txtDati37"
        Me.txtDati37.Size = New System.Drawing.Size(40, 22)
        Me.txtDati37.TabIndex = 47
        Me.txtDati37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(20, 308)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(99, 12)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "開口右側の補強筋"
        '
        'cboBar25
        '
        Me.cboBar25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar25.FormattingEnabled = True
        Me.cboBar25.Location = New System.Drawing.Point(260, 280)
        Me.cboBar25.Name = "cboBar25"
        Me.cboBar25.Size = New System.Drawing.Size(48, 22)
        Me.cboBar25.TabIndex = 49
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(20, 256)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 12)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "開口左側の補強筋"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(70, 12)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "開口補強筋"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(179, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "開口高さによる低減率 r3 の適用"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 12)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "壁の開口補強筋"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(324, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 12)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "-"
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(280, 200)
        Me.txtDati2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(40, 22)
        Me.txtDati2.TabIndex = 34
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(144, 228)
        Me.txtDati3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(40, 22)
        Me.txtDati3.TabIndex = 38
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblDati1
        '
        Me.lblDati1.AutoSize = True
        Me.lblDati1.Location = New System.Drawing.Point(116, 204)
        Me.lblDati1.Name = "lblDati1"
        Me.lblDati1.Size = New System.Drawing.Size(17, 12)
        Me.lblDati1.TabIndex = 29
        Me.lblDati1.Text = "縦"
        '
        'lblDati3
        '
        Me.lblDati3.AutoSize = True
        Me.lblDati3.Location = New System.Drawing.Point(112, 232)
        Me.lblDati3.Name = "lblDati3"
        Me.lblDati3.Size = New System.Drawing.Size(27, 12)
        Me.lblDati3.TabIndex = 37
        Me.lblDati3.Text = "斜め"
        '
        'cboBar21
        '
        Me.cboBar21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar21.Location = New System.Drawing.Point(336, 200)
        Me.cboBar21.Name = "cboBar21"
        Me.cboBar21.Size = New System.Drawing.Size(48, 22)
        Me.cboBar21.TabIndex = 36
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(144, 200)
        Me.txtDati1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(40, 22)
        Me.txtDati1.TabIndex = 30
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblDati2
        '
        Me.lblDati2.AutoSize = True
        Me.lblDati2.Location = New System.Drawing.Point(260, 204)
        Me.lblDati2.Name = "lblDati2"
        Me.lblDati2.Size = New System.Drawing.Size(17, 12)
        Me.lblDati2.TabIndex = 33
        Me.lblDati2.Text = "横"
        '
        'txtDati46
        '
        Me.txtDati46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati46.Location = New System.Drawing.Point(324, 172)
        Me.txtDati46.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati46.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtDati46.Name = "txtDati46"
        Me.txtDati46.Size = New System.Drawing.Size(40, 22)
        Me.txtDati46.TabIndex = 27
        Me.txtDati46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati46.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDati46
        '
        Me.lblDati46.AutoSize = True
        Me.lblDati46.Location = New System.Drawing.Point(200, 176)
        Me.lblDati46.Name = "lblDati46"
        Me.lblDati46.Size = New System.Drawing.Size(121, 12)
        Me.lblDati46.TabIndex = 26
        Me.lblDati46.Text = "鉛直方向の開口の総数"
        '
        'txtDati45
        '
        Me.txtDati45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati45.Location = New System.Drawing.Point(144, 172)
        Me.txtDati45.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati45.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtDati45.Name = "txtDati45"
        Me.txtDati45.Size = New System.Drawing.Size(40, 22)
        Me.txtDati45.TabIndex = 25
        Me.txtDati45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati45.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDati45
        '
        Me.lblDati45.AutoSize = True
        Me.lblDati45.Location = New System.Drawing.Point(20, 176)
        Me.lblDati45.Name = "lblDati45"
        Me.lblDati45.Size = New System.Drawing.Size(121, 12)
        Me.lblDati45.TabIndex = 24
        Me.lblDati45.Text = "水平方向の開口の総数"
        '
        'chkDati47
        '
        Me.chkDati47.AutoSize = True
        Me.chkDati47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDati47.Location = New System.Drawing.Point(164, 124)
        Me.chkDati47.Name = "chkDati47"
        Me.chkDati47.Size = New System.Drawing.Size(158, 17)
        Me.chkDati47.TabIndex = 17
        Me.chkDati47.Text = "開口形状は lop, hop と同じ"
        Me.chkDati47.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Gray
        Me.Label68.Location = New System.Drawing.Point(308, 148)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(14, 12)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "m"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(156, 148)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(14, 12)
        Me.Label67.TabIndex = 20
        Me.Label67.Text = "m"
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.Location = New System.Drawing.Point(260, 144)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf19.TabIndex = 22
        Me.txtDatf19.Text = "Datf19"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf19
        '
        Me.lblDatf19.AutoSize = True
        Me.lblDatf19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf19.Location = New System.Drawing.Point(180, 148)
        Me.lblDatf19.Name = "lblDatf19"
        Me.lblDatf19.Size = New System.Drawing.Size(66, 13)
        Me.lblDatf19.TabIndex = 21
        Me.lblDatf19.Text = "開口高さ ho"
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.Location = New System.Drawing.Point(108, 144)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf18.TabIndex = 19
        Me.txtDatf18.Text = "Datf18"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDati24
        '
        Me.chkDati24.AutoSize = True
        Me.chkDati24.Location = New System.Drawing.Point(20, 124)
        Me.chkDati24.Name = "chkDati24"
        Me.chkDati24.Size = New System.Drawing.Size(134, 16)
        Me.chkDati24.TabIndex = 16
        Me.chkDati24.Text = "開口補強の計算を行う"
        Me.chkDati24.UseVisualStyleBackColor = True
        '
        'lblDatf18
        '
        Me.lblDatf18.AutoSize = True
        Me.lblDatf18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf18.Location = New System.Drawing.Point(36, 148)
        Me.lblDatf18.Name = "lblDatf18"
        Me.lblDatf18.Size = New System.Drawing.Size(62, 13)
        Me.lblDatf18.TabIndex = 18
        Me.lblDatf18.Text = "開口長さ lo"
        '
        'PanelResult2
        '
        Me.PanelResult2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult2.Controls.Add(Me.lblResf26)
        Me.PanelResult2.Controls.Add(Me.lblResf25)
        Me.PanelResult2.Controls.Add(Me.lblResf24)
        Me.PanelResult2.Controls.Add(Me.lblResf23)
        Me.PanelResult2.Controls.Add(Me.Label69)
        Me.PanelResult2.Controls.Add(Me.Label88)
        Me.PanelResult2.Controls.Add(Me.Label89)
        Me.PanelResult2.Controls.Add(Me.Label90)
        Me.PanelResult2.Controls.Add(Me.Label91)
        Me.PanelResult2.Controls.Add(Me.Label92)
        Me.PanelResult2.Controls.Add(Me.Label93)
        Me.PanelResult2.Controls.Add(Me.Label94)
        Me.PanelResult2.Controls.Add(Me.Label95)
        Me.PanelResult2.Controls.Add(Me.Label96)
        Me.PanelResult2.Controls.Add(Me.lblResf20)
        Me.PanelResult2.Controls.Add(Me.lblResf19)
        Me.PanelResult2.Controls.Add(Me.lblResf18)
        Me.PanelResult2.Controls.Add(Me.lblResf22)
        Me.PanelResult2.Controls.Add(Me.lblResf21)
        Me.PanelResult2.Controls.Add(Me.Label98)
        Me.PanelResult2.Controls.Add(Me.Label100)
        Me.PanelResult2.Controls.Add(Me.Label102)
        Me.PanelResult2.Controls.Add(Me.Label101)
        Me.PanelResult2.Controls.Add(Me.Label99)
        Me.PanelResult2.Controls.Add(Me.Label97)
        Me.PanelResult2.Location = New System.Drawing.Point(12, 316)
        Me.PanelResult2.Name = "PanelResult2"
        Me.PanelResult2.Size = New System.Drawing.Size(280, 156)
        Me.PanelResult2.TabIndex = 4
        '
        'lblResf26
        '
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(116, 134)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(40, 16)
        Me.lblResf26.TabIndex = 58
        Me.lblResf26.Text = "26"
        '
        'lblResf25
        '
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(192, 114)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(40, 16)
        Me.lblResf25.TabIndex = 57
        Me.lblResf25.Text = "25"
        '
        'lblResf24
        '
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(116, 90)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(40, 16)
        Me.lblResf24.TabIndex = 56
        Me.lblResf24.Text = "24"
        '
        'lblResf23
        '
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(192, 70)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(40, 16)
        Me.lblResf23.TabIndex = 55
        Me.lblResf23.Text = "23"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(28, 136)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 12)
        Me.Label69.TabIndex = 54
        Me.Label69.Text = "抵抗力"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Location = New System.Drawing.Point(28, 28)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(41, 12)
        Me.Label88.TabIndex = 53
        Me.Label88.Text = "抵抗力"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(188, 48)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(29, 12)
        Me.Label89.TabIndex = 52
        Me.Label89.Text = "右下"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(8, 72)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(139, 12)
        Me.Label90.TabIndex = 51
        Me.Label90.Text = "・ 左右の付加曲げモーメント"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(8, 116)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(139, 12)
        Me.Label91.TabIndex = 50
        Me.Label91.Text = "・ 上下の付加曲げモーメント"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(104, 48)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(29, 12)
        Me.Label92.TabIndex = 49
        Me.Label92.Text = "右上"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(188, 28)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 48
        Me.Label93.Text = "左下"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(104, 28)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(29, 12)
        Me.Label94.TabIndex = 47
        Me.Label94.Text = "左上"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(28, 92)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(41, 12)
        Me.Label95.TabIndex = 46
        Me.Label95.Text = "抵抗力"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(8, 8)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(121, 12)
        Me.Label96.TabIndex = 45
        Me.Label96.Text = "・ 隅角部の付加斜張力"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.Transparent
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(224, 26)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(40, 16)
        Me.lblResf20.TabIndex = 42
        Me.lblResf20.Text = "20"
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.Transparent
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(140, 26)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(40, 16)
        Me.lblResf19.TabIndex = 41
        Me.lblResf19.Text = "19"
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.Transparent
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(160, 6)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(40, 16)
        Me.lblResf18.TabIndex = 40
        Me.lblResf18.Text = "18"
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.Transparent
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(224, 46)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(40, 16)
        Me.lblResf22.TabIndex = 44
        Me.lblResf22.Text = "22"
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.Transparent
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(140, 46)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(40, 16)
        Me.lblResf21.TabIndex = 43
        Me.lblResf21.Text = "21"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Gray
        Me.Label98.Location = New System.Drawing.Point(76, 28)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(19, 12)
        Me.Label98.TabIndex = 102
        Me.Label98.Text = "kN"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Gray
        Me.Label100.Location = New System.Drawing.Point(76, 92)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(33, 12)
        Me.Label100.TabIndex = 102
        Me.Label100.Text = "kN･m"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Gray
        Me.Label102.Location = New System.Drawing.Point(76, 136)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(33, 12)
        Me.Label102.TabIndex = 102
        Me.Label102.Text = "kN･m"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Gray
        Me.Label101.Location = New System.Drawing.Point(152, 116)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(33, 12)
        Me.Label101.TabIndex = 102
        Me.Label101.Text = "kN･m"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Gray
        Me.Label99.Location = New System.Drawing.Point(152, 72)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(33, 12)
        Me.Label99.TabIndex = 102
        Me.Label99.Text = "kN･m"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Gray
        Me.Label97.Location = New System.Drawing.Point(136, 8)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(19, 12)
        Me.Label97.TabIndex = 102
        Me.Label97.Text = "kN"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(20, 296)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(81, 12)
        Me.Label103.TabIndex = 3
        Me.Label103.Text = "開口部の検定"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(20, 60)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(81, 12)
        Me.Label104.TabIndex = 1
        Me.Label104.Text = "耐震壁の検定"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 556)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelResult2)
        Me.Controls.Add(Me.PanelResult1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label103)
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
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        CType(Me.txtDati20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        CType(Me.txtDati43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelResult2.ResumeLayout(False)
        Me.PanelResult2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
