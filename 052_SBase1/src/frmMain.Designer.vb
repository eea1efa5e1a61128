Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ : 次のプロシージャは Windows フォーム デザイナーで必要です。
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
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf2_16 = New System.Windows.Forms.Label
        Me.lblResf2_15 = New System.Windows.Forms.Label
        Me.lblResf2_14 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf2_13 = New System.Windows.Forms.Label
        Me.lblResf2_12 = New System.Windows.Forms.Label
        Me.lblResf2_11 = New System.Windows.Forms.Label
        Me.lblResf2_10 = New System.Windows.Forms.Label
        Me.lblResf2_9 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf2_8 = New System.Windows.Forms.Label
        Me.lblResf2_7 = New System.Windows.Forms.Label
        Me.lblResf2_6 = New System.Windows.Forms.Label
        Me.lblResf2_5 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf2_4 = New System.Windows.Forms.Label
        Me.lblResf2_3 = New System.Windows.Forms.Label
        Me.lblResf2_2 = New System.Windows.Forms.Label
        Me.lblResf2_1 = New System.Windows.Forms.Label
        Me.lblResf2_0 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label76 = New System.Windows.Forms.Label
        Me.LabelBolt = New System.Windows.Forms.Label
        Me.txtSvf15 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.cboMat = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDatf0 = New System.Windows.Forms.TextBox
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.LabelQS2 = New System.Windows.Forms.Label
        Me.LabelMS2 = New System.Windows.Forms.Label
        Me.LabelNE2 = New System.Windows.Forms.Label
        Me.txtDatf8 = New System.Windows.Forms.TextBox
        Me.txtDatf7 = New System.Windows.Forms.TextBox
        Me.txtDatf6 = New System.Windows.Forms.TextBox
        Me.LabelCase2 = New System.Windows.Forms.Label
        Me.LabelCase1 = New System.Windows.Forms.Label
        Me.LabelNL = New System.Windows.Forms.Label
        Me.txtDatf2 = New System.Windows.Forms.TextBox
        Me.LabelNE = New System.Windows.Forms.Label
        Me.txtDatf5 = New System.Windows.Forms.TextBox
        Me.LabelMS = New System.Windows.Forms.Label
        Me.txtDatf3 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.txtDatf4 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.chkRib = New System.Windows.Forms.CheckBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.LabelBoltD = New System.Windows.Forms.Label
        Me.txtDati3 = New System.Windows.Forms.TextBox
        Me.LabelT = New System.Windows.Forms.Label
        Me.txtDati4 = New System.Windows.Forms.TextBox
        Me.LabelD = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LabelB = New System.Windows.Forms.Label
        Me.txtDati5 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDati6 = New System.Windows.Forms.TextBox
        Me.LabelA = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LabelG = New System.Windows.Forms.Label
        Me.txtDati7 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDati2 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabelRib = New System.Windows.Forms.Label
        Me.LabelRibT = New System.Windows.Forms.Label
        Me.txtDati8 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.LabelRibH = New System.Windows.Forms.Label
        Me.txtDati9 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSection3 = New System.Windows.Forms.Label
        Me.lblSection4 = New System.Windows.Forms.Label
        Me.lblSection2 = New System.Windows.Forms.Label
        Me.lblSection1 = New System.Windows.Forms.Label
        Me.lblSection0 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAddi0 = New System.Windows.Forms.TextBox
        Me.txtAddi1 = New System.Windows.Forms.TextBox
        Me.txtAddi2 = New System.Windows.Forms.TextBox
        Me.txtAddi3 = New System.Windows.Forms.TextBox
        Me.txtAddi4 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radShape5 = New System.Windows.Forms.RadioButton
        Me.ImgBase1 = New System.Windows.Forms.ImageList(Me.components)
        Me.radShape4 = New System.Windows.Forms.RadioButton
        Me.radShape3 = New System.Windows.Forms.RadioButton
        Me.radShape2 = New System.Windows.Forms.RadioButton
        Me.radShape1 = New System.Windows.Forms.RadioButton
        Me.radShape0 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtAddi5 = New System.Windows.Forms.TextBox
        Me.chkGosei = New System.Windows.Forms.CheckBox
        Me.LabelBoltL = New System.Windows.Forms.Label
        Me.chkAlpha = New System.Windows.Forms.CheckBox
        Me.chkBolt = New System.Windows.Forms.CheckBox
        Me.chkFb = New System.Windows.Forms.CheckBox
        Me.chkZenvafen = New System.Windows.Forms.CheckBox
        Me.LabelGamma = New System.Windows.Forms.Label
        Me.txtSvf13 = New System.Windows.Forms.TextBox
        Me.LabelAlpha = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtSvf14 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radSvi12 = New System.Windows.Forms.RadioButton
        Me.chkFt = New System.Windows.Forms.CheckBox
        Me.chkFs = New System.Windows.Forms.CheckBox
        Me.LabelFs = New System.Windows.Forms.Label
        Me.radSvi11 = New System.Windows.Forms.RadioButton
        Me.radSvi10 = New System.Windows.Forms.RadioButton
        Me.txtSvf10 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.LabelConB = New System.Windows.Forms.Label
        Me.txtSvf11 = New System.Windows.Forms.TextBox
        Me.LabelConD = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtSvf12 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.picExp = New System.Windows.Forms.PictureBox
        Me.LinkRefresh = New System.Windows.Forms.LinkLabel
        Me.picShape = New System.Windows.Forms.PictureBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.MenuStrip1.Size = New System.Drawing.Size(735, 24)
        Me.MenuStrip1.TabIndex = 7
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
        Me.ToolStrip1.Size = New System.Drawing.Size(735, 27)
        Me.ToolStrip1.TabIndex = 6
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
        'SaveFileDialog1
        '
        '
        'OpenFileDialog1
        '
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(52, 588)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(288, 20)
        Me.lblWarning.TabIndex = 5
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 588)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label64)
        Me.PanelResult.Controls.Add(Me.Label63)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf2_16)
        Me.PanelResult.Controls.Add(Me.lblResf2_15)
        Me.PanelResult.Controls.Add(Me.lblResf2_14)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label57)
        Me.PanelResult.Controls.Add(Me.Label58)
        Me.PanelResult.Controls.Add(Me.Label60)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf2_13)
        Me.PanelResult.Controls.Add(Me.lblResf2_12)
        Me.PanelResult.Controls.Add(Me.lblResf2_11)
        Me.PanelResult.Controls.Add(Me.lblResf2_10)
        Me.PanelResult.Controls.Add(Me.lblResf2_9)
        Me.PanelResult.Controls.Add(Me.Label51)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label66)
        Me.PanelResult.Controls.Add(Me.Label65)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.Label61)
        Me.PanelResult.Controls.Add(Me.Label53)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf2_8)
        Me.PanelResult.Controls.Add(Me.lblResf2_7)
        Me.PanelResult.Controls.Add(Me.lblResf2_6)
        Me.PanelResult.Controls.Add(Me.lblResf2_5)
        Me.PanelResult.Controls.Add(Me.Label55)
        Me.PanelResult.Controls.Add(Me.Label54)
        Me.PanelResult.Controls.Add(Me.Label67)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf2_4)
        Me.PanelResult.Controls.Add(Me.lblResf2_3)
        Me.PanelResult.Controls.Add(Me.lblResf2_2)
        Me.PanelResult.Controls.Add(Me.lblResf2_1)
        Me.PanelResult.Controls.Add(Me.lblResf2_0)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label6)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Location = New System.Drawing.Point(8, 220)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(348, 356)
        Me.PanelResult.TabIndex = 3
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.Color.Gray
        Me.Label64.Location = New System.Drawing.Point(156, 128)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(73, 12)
        Me.Label64.TabIndex = 78
        Me.Label64.Text = "1E7 N・m/rad"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(60, 128)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(97, 12)
        Me.Label63.TabIndex = 78
        Me.Label63.Text = "参考値  回転剛性"
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.Transparent
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(236, 126)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(92, 16)
        Me.lblResf17.TabIndex = 79
        Me.lblResf17.Text = "17"
        '
        'lblResf2_16
        '
        Me.lblResf2_16.BackColor = System.Drawing.Color.White
        Me.lblResf2_16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_16.Location = New System.Drawing.Point(244, 332)
        Me.lblResf2_16.Name = "lblResf2_16"
        Me.lblResf2_16.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_16.TabIndex = 77
        Me.lblResf2_16.Text = "-16"
        Me.lblResf2_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_15
        '
        Me.lblResf2_15.BackColor = System.Drawing.Color.White
        Me.lblResf2_15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_15.Location = New System.Drawing.Point(244, 312)
        Me.lblResf2_15.Name = "lblResf2_15"
        Me.lblResf2_15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_15.TabIndex = 76
        Me.lblResf2_15.Text = "-15"
        Me.lblResf2_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_14
        '
        Me.lblResf2_14.BackColor = System.Drawing.Color.White
        Me.lblResf2_14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_14.Location = New System.Drawing.Point(244, 292)
        Me.lblResf2_14.Name = "lblResf2_14"
        Me.lblResf2_14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_14.TabIndex = 75
        Me.lblResf2_14.Text = "-14"
        Me.lblResf2_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(80, 336)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(61, 12)
        Me.Label56.TabIndex = 71
        Me.Label56.Text = "全せん断力"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(80, 316)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 12)
        Me.Label57.TabIndex = 70
        Me.Label57.Text = "アンカーボルトの引張"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(80, 296)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(89, 12)
        Me.Label58.TabIndex = 69
        Me.Label58.Text = "コンクリートの圧縮"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(8, 296)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(63, 12)
        Me.Label60.TabIndex = 67
        Me.Label60.Text = "検定比の値"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(200, 292)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf14.TabIndex = 72
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(200, 312)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf15.TabIndex = 73
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(200, 332)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(40, 16)
        Me.lblResf16.TabIndex = 74
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_13
        '
        Me.lblResf2_13.BackColor = System.Drawing.Color.White
        Me.lblResf2_13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_13.Location = New System.Drawing.Point(244, 248)
        Me.lblResf2_13.Name = "lblResf2_13"
        Me.lblResf2_13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_13.TabIndex = 66
        Me.lblResf2_13.Text = "-13"
        Me.lblResf2_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_12
        '
        Me.lblResf2_12.BackColor = System.Drawing.Color.White
        Me.lblResf2_12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_12.Location = New System.Drawing.Point(244, 228)
        Me.lblResf2_12.Name = "lblResf2_12"
        Me.lblResf2_12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_12.TabIndex = 65
        Me.lblResf2_12.Text = "-12"
        Me.lblResf2_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_11
        '
        Me.lblResf2_11.BackColor = System.Drawing.Color.White
        Me.lblResf2_11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_11.Location = New System.Drawing.Point(244, 208)
        Me.lblResf2_11.Name = "lblResf2_11"
        Me.lblResf2_11.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_11.TabIndex = 64
        Me.lblResf2_11.Text = "-11"
        Me.lblResf2_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_10
        '
        Me.lblResf2_10.BackColor = System.Drawing.Color.White
        Me.lblResf2_10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_10.Location = New System.Drawing.Point(244, 188)
        Me.lblResf2_10.Name = "lblResf2_10"
        Me.lblResf2_10.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_10.TabIndex = 63
        Me.lblResf2_10.Text = "-10"
        Me.lblResf2_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_9
        '
        Me.lblResf2_9.BackColor = System.Drawing.Color.White
        Me.lblResf2_9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_9.Location = New System.Drawing.Point(244, 168)
        Me.lblResf2_9.Name = "lblResf2_9"
        Me.lblResf2_9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_9.TabIndex = 62
        Me.lblResf2_9.Text = "-9"
        Me.lblResf2_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(80, 248)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(92, 16)
        Me.Label51.TabIndex = 61
        Me.Label51.Text = "設計応力の γ 倍"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(80, 228)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 14)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "耐力 Qu"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(80, 208)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 16)
        Me.Label49.TabIndex = 59
        Me.Label49.Text = "設計応力の γ 倍"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(80, 188)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(112, 16)
        Me.Label27.TabIndex = 58
        Me.Label27.Text = "塑性モーメントの α 倍"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(8, 228)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(71, 12)
        Me.Label66.TabIndex = 57
        Me.Label66.Text = "せん断の検定"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(8, 168)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(61, 12)
        Me.Label65.TabIndex = 57
        Me.Label65.Text = "曲げの検定"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(80, 168)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(51, 14)
        Me.Label52.TabIndex = 57
        Me.Label52.Text = "耐力 Mu"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.Transparent
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(292, 248)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 49
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(8, 272)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(220, 12)
        Me.Label61.TabIndex = 56
        Me.Label61.Text = "終局強度の検定 ： 伸び能力がない場合"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(8, 148)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(219, 12)
        Me.Label53.TabIndex = 56
        Me.Label53.Text = "終局強度の検定 ： 伸び能力がある場合"
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(200, 168)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 55
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(200, 188)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(40, 16)
        Me.lblResf10.TabIndex = 48
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(200, 208)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(40, 16)
        Me.lblResf11.TabIndex = 50
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.Transparent
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(292, 188)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 53
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.Transparent
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(292, 208)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 54
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(200, 228)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 51
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(200, 248)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf13.TabIndex = 52
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_8
        '
        Me.lblResf2_8.BackColor = System.Drawing.Color.White
        Me.lblResf2_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_8.Location = New System.Drawing.Point(300, 104)
        Me.lblResf2_8.Name = "lblResf2_8"
        Me.lblResf2_8.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_8.TabIndex = 47
        Me.lblResf2_8.Text = "-8"
        Me.lblResf2_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_7
        '
        Me.lblResf2_7.BackColor = System.Drawing.Color.White
        Me.lblResf2_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_7.Location = New System.Drawing.Point(300, 84)
        Me.lblResf2_7.Name = "lblResf2_7"
        Me.lblResf2_7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_7.TabIndex = 46
        Me.lblResf2_7.Text = "-7"
        Me.lblResf2_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_6
        '
        Me.lblResf2_6.BackColor = System.Drawing.Color.White
        Me.lblResf2_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_6.Location = New System.Drawing.Point(300, 64)
        Me.lblResf2_6.Name = "lblResf2_6"
        Me.lblResf2_6.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_6.TabIndex = 45
        Me.lblResf2_6.Text = "-6"
        Me.lblResf2_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_5
        '
        Me.lblResf2_5.BackColor = System.Drawing.Color.White
        Me.lblResf2_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_5.Location = New System.Drawing.Point(300, 44)
        Me.lblResf2_5.Name = "lblResf2_5"
        Me.lblResf2_5.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2_5.TabIndex = 44
        Me.lblResf2_5.Text = "-5"
        Me.lblResf2_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(132, 230)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 12)
        Me.Label55.TabIndex = 43
        Me.Label55.Text = "kN"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(132, 170)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 12)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "kN・m"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Gray
        Me.Label67.Location = New System.Drawing.Point(276, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(61, 12)
        Me.Label67.TabIndex = 43
        Me.Label67.Text = "* が採用値"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(312, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 12)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "N・m"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(200, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "三辺固定"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(200, 68)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "二辺固定"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(200, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(50, 12)
        Me.Label45.TabIndex = 35
        Me.Label45.Text = "片持ち版"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(200, 108)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 34
        Me.Label48.Text = "引張側"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(200, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "圧縮側"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(200, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(109, 12)
        Me.Label47.TabIndex = 33
        Me.Label47.Text = "ベースの曲げの内訳"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(256, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(40, 16)
        Me.lblResf5.TabIndex = 39
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(256, 64)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(40, 16)
        Me.lblResf6.TabIndex = 40
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(256, 84)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf7.TabIndex = 41
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(256, 104)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(40, 16)
        Me.lblResf8.TabIndex = 42
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_4
        '
        Me.lblResf2_4.BackColor = System.Drawing.Color.White
        Me.lblResf2_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_4.Location = New System.Drawing.Point(156, 104)
        Me.lblResf2_4.Name = "lblResf2_4"
        Me.lblResf2_4.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2_4.TabIndex = 32
        Me.lblResf2_4.Text = "-4"
        Me.lblResf2_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_3
        '
        Me.lblResf2_3.BackColor = System.Drawing.Color.White
        Me.lblResf2_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_3.Location = New System.Drawing.Point(156, 84)
        Me.lblResf2_3.Name = "lblResf2_3"
        Me.lblResf2_3.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2_3.TabIndex = 31
        Me.lblResf2_3.Text = "-3"
        Me.lblResf2_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_2
        '
        Me.lblResf2_2.BackColor = System.Drawing.Color.White
        Me.lblResf2_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_2.Location = New System.Drawing.Point(156, 64)
        Me.lblResf2_2.Name = "lblResf2_2"
        Me.lblResf2_2.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2_2.TabIndex = 30
        Me.lblResf2_2.Text = "-2"
        Me.lblResf2_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_1
        '
        Me.lblResf2_1.BackColor = System.Drawing.Color.White
        Me.lblResf2_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_1.Location = New System.Drawing.Point(156, 44)
        Me.lblResf2_1.Name = "lblResf2_1"
        Me.lblResf2_1.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2_1.TabIndex = 29
        Me.lblResf2_1.Text = "-1"
        Me.lblResf2_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2_0
        '
        Me.lblResf2_0.BackColor = System.Drawing.Color.White
        Me.lblResf2_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2_0.Location = New System.Drawing.Point(156, 24)
        Me.lblResf2_0.Name = "lblResf2_0"
        Me.lblResf2_0.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2_0.TabIndex = 28
        Me.lblResf2_0.Text = "-0"
        Me.lblResf2_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "検定比"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 12)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "全せん断力"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 12)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "リブプレートのせん断"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 12)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "ベースプレートの曲げ"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 12)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "アンカーボルトの引張"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 12)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "コンクリートの圧縮"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(116, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(36, 16)
        Me.lblResf0.TabIndex = 17
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(116, 44)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(36, 16)
        Me.lblResf1.TabIndex = 18
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(116, 64)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(36, 16)
        Me.lblResf2.TabIndex = 19
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(116, 84)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(36, 16)
        Me.lblResf3.TabIndex = 20
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(116, 104)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(36, 16)
        Me.lblResf4.TabIndex = 21
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(276, 22)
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
        Me.TabControl1.Location = New System.Drawing.Point(360, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(372, 544)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.LabelBolt)
        Me.TabPage1.Controls.Add(Me.txtSvf15)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.txtFc)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.cboMat)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.txtDatf0)
        Me.TabPage1.Controls.Add(Me.txtDatf1)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.LabelQS2)
        Me.TabPage1.Controls.Add(Me.LabelMS2)
        Me.TabPage1.Controls.Add(Me.LabelNE2)
        Me.TabPage1.Controls.Add(Me.txtDatf8)
        Me.TabPage1.Controls.Add(Me.txtDatf7)
        Me.TabPage1.Controls.Add(Me.txtDatf6)
        Me.TabPage1.Controls.Add(Me.LabelCase2)
        Me.TabPage1.Controls.Add(Me.LabelCase1)
        Me.TabPage1.Controls.Add(Me.LabelNL)
        Me.TabPage1.Controls.Add(Me.txtDatf2)
        Me.TabPage1.Controls.Add(Me.LabelNE)
        Me.TabPage1.Controls.Add(Me.txtDatf5)
        Me.TabPage1.Controls.Add(Me.LabelMS)
        Me.TabPage1.Controls.Add(Me.txtDatf3)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.LabelQS)
        Me.TabPage1.Controls.Add(Me.txtDatf4)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.chkRib)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.LabelBoltD)
        Me.TabPage1.Controls.Add(Me.txtDati3)
        Me.TabPage1.Controls.Add(Me.LabelT)
        Me.TabPage1.Controls.Add(Me.txtDati4)
        Me.TabPage1.Controls.Add(Me.LabelD)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.LabelB)
        Me.TabPage1.Controls.Add(Me.txtDati5)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtDati6)
        Me.TabPage1.Controls.Add(Me.LabelA)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.LabelG)
        Me.TabPage1.Controls.Add(Me.txtDati7)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.txtDati2)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.LabelRib)
        Me.TabPage1.Controls.Add(Me.LabelRibT)
        Me.TabPage1.Controls.Add(Me.txtDati8)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.LabelRibH)
        Me.TabPage1.Controls.Add(Me.txtDati9)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.lblSection3)
        Me.TabPage1.Controls.Add(Me.lblSection4)
        Me.TabPage1.Controls.Add(Me.lblSection2)
        Me.TabPage1.Controls.Add(Me.lblSection1)
        Me.TabPage1.Controls.Add(Me.lblSection0)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtAddi0)
        Me.TabPage1.Controls.Add(Me.txtAddi1)
        Me.TabPage1.Controls.Add(Me.txtAddi2)
        Me.TabPage1.Controls.Add(Me.txtAddi3)
        Me.TabPage1.Controls.Add(Me.txtAddi4)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.txtTitle)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(364, 518)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本入力"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(188, 304)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(167, 13)
        Me.Label76.TabIndex = 51
        Me.Label76.Text = "省略時は軸部の断面積の0.75倍"
        '
        'LabelBolt
        '
        Me.LabelBolt.AutoSize = True
        Me.LabelBolt.Location = New System.Drawing.Point(188, 280)
        Me.LabelBolt.Name = "LabelBolt"
        Me.LabelBolt.Size = New System.Drawing.Size(83, 12)
        Me.LabelBolt.TabIndex = 48
        Me.LabelBolt.Text = "ねじ部の断面積"
        '
        'txtSvf15
        '
        Me.txtSvf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf15.Location = New System.Drawing.Point(276, 276)
        Me.txtSvf15.Name = "txtSvf15"
        Me.txtSvf15.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf15.TabIndex = 49
        Me.txtSvf15.Text = "Svf15"
        Me.txtSvf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(324, 280)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(26, 12)
        Me.Label72.TabIndex = 50
        Me.Label72.Text = "cm2"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(256, 484)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 86
        Me.txtFc.Text = "21"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(152, 460)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(93, 12)
        Me.Label34.TabIndex = 82
        Me.Label34.Text = "ベースプレート F値"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(152, 432)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(93, 12)
        Me.Label35.TabIndex = 79
        Me.Label35.Text = "アンカーボルト F値"
        '
        'cboMat
        '
        Me.cboMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboMat.Location = New System.Drawing.Point(64, 428)
        Me.cboMat.Name = "cboMat"
        Me.cboMat.Size = New System.Drawing.Size(80, 22)
        Me.cboMat.TabIndex = 78
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 432)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 12)
        Me.Label37.TabIndex = 77
        Me.Label37.Text = "柱の鋼材"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(304, 432)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 12)
        Me.Label40.TabIndex = 81
        Me.Label40.Text = "N/mm2"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(152, 488)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(73, 14)
        Me.Label41.TabIndex = 85
        Me.Label41.Text = "コンクリート Fc"
        '
        'txtDatf0
        '
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(256, 428)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf0.TabIndex = 80
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf1
        '
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(256, 456)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf1.TabIndex = 83
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(304, 460)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(43, 12)
        Me.Label42.TabIndex = 84
        Me.Label42.Text = "N/mm2"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(304, 488)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(43, 12)
        Me.Label43.TabIndex = 87
        Me.Label43.Text = "N/mm2"
        '
        'LabelQS2
        '
        Me.LabelQS2.AutoSize = True
        Me.LabelQS2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS2.Location = New System.Drawing.Point(250, 384)
        Me.LabelQS2.Name = "LabelQS2"
        Me.LabelQS2.Size = New System.Drawing.Size(23, 14)
        Me.LabelQS2.TabIndex = 73
        Me.LabelQS2.Text = "QS"
        '
        'LabelMS2
        '
        Me.LabelMS2.AutoSize = True
        Me.LabelMS2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS2.Location = New System.Drawing.Point(142, 384)
        Me.LabelMS2.Name = "LabelMS2"
        Me.LabelMS2.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS2.TabIndex = 70
        Me.LabelMS2.Text = "MS"
        '
        'LabelNE2
        '
        Me.LabelNE2.AutoSize = True
        Me.LabelNE2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNE2.Location = New System.Drawing.Point(46, 384)
        Me.LabelNE2.Name = "LabelNE2"
        Me.LabelNE2.Size = New System.Drawing.Size(22, 14)
        Me.LabelNE2.TabIndex = 67
        Me.LabelNE2.Text = "NE"
        '
        'txtDatf8
        '
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.Location = New System.Drawing.Point(276, 380)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf8.TabIndex = 74
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf7
        '
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.Location = New System.Drawing.Point(168, 380)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf7.TabIndex = 71
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf6
        '
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.Location = New System.Drawing.Point(72, 380)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf6.TabIndex = 68
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCase2
        '
        Me.LabelCase2.AutoSize = True
        Me.LabelCase2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCase2.Location = New System.Drawing.Point(8, 384)
        Me.LabelCase2.Name = "LabelCase2"
        Me.LabelCase2.Size = New System.Drawing.Size(37, 13)
        Me.LabelCase2.TabIndex = 66
        Me.LabelCase2.Text = "条件2"
        '
        'LabelCase1
        '
        Me.LabelCase1.AutoSize = True
        Me.LabelCase1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCase1.Location = New System.Drawing.Point(8, 356)
        Me.LabelCase1.Name = "LabelCase1"
        Me.LabelCase1.Size = New System.Drawing.Size(37, 13)
        Me.LabelCase1.TabIndex = 56
        Me.LabelCase1.Text = "条件1"
        '
        'LabelNL
        '
        Me.LabelNL.AutoSize = True
        Me.LabelNL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNL.Location = New System.Drawing.Point(46, 328)
        Me.LabelNL.Name = "LabelNL"
        Me.LabelNL.Size = New System.Drawing.Size(21, 14)
        Me.LabelNL.TabIndex = 53
        Me.LabelNL.Text = "NL"
        '
        'txtDatf2
        '
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(72, 324)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf2.TabIndex = 54
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelNE
        '
        Me.LabelNE.AutoSize = True
        Me.LabelNE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNE.Location = New System.Drawing.Point(46, 356)
        Me.LabelNE.Name = "LabelNE"
        Me.LabelNE.Size = New System.Drawing.Size(22, 14)
        Me.LabelNE.TabIndex = 57
        Me.LabelNE.Text = "NE"
        '
        'txtDatf5
        '
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(72, 352)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf5.TabIndex = 58
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelMS
        '
        Me.LabelMS.AutoSize = True
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.Location = New System.Drawing.Point(142, 356)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS.TabIndex = 60
        Me.LabelMS.Text = "MS"
        '
        'txtDatf3
        '
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(168, 352)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf3.TabIndex = 61
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(216, 384)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 12)
        Me.Label31.TabIndex = 72
        Me.Label31.Text = "kN・m"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(216, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 12)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "kN・m"
        '
        'LabelQS
        '
        Me.LabelQS.AutoSize = True
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.Location = New System.Drawing.Point(250, 356)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(23, 14)
        Me.LabelQS.TabIndex = 63
        Me.LabelQS.Text = "QS"
        '
        'txtDatf4
        '
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(276, 352)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf4.TabIndex = 64
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(120, 384)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 12)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "kN"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(120, 356)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "kN"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(324, 384)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 12)
        Me.Label33.TabIndex = 75
        Me.Label33.Text = "kN"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(324, 356)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 12)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "kN"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(120, 328)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "kN"
        '
        'chkRib
        '
        Me.chkRib.Location = New System.Drawing.Point(104, 224)
        Me.chkRib.Name = "chkRib"
        Me.chkRib.Size = New System.Drawing.Size(100, 20)
        Me.chkRib.TabIndex = 36
        Me.chkRib.Text = "リブプレート付き"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 280)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(77, 12)
        Me.Label78.TabIndex = 44
        Me.Label78.Text = "アンカーボルト"
        '
        'LabelBoltD
        '
        Me.LabelBoltD.AutoSize = True
        Me.LabelBoltD.Location = New System.Drawing.Point(88, 280)
        Me.LabelBoltD.Name = "LabelBoltD"
        Me.LabelBoltD.Size = New System.Drawing.Size(17, 12)
        Me.LabelBoltD.TabIndex = 45
        Me.LabelBoltD.Text = "径"
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati3.Location = New System.Drawing.Point(92, 168)
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(44, 22)
        Me.txtDati3.TabIndex = 22
        Me.txtDati3.Text = "Dati3"
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelT.Location = New System.Drawing.Point(76, 172)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(12, 14)
        Me.LabelT.TabIndex = 21
        Me.LabelT.Text = "t"
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati4.Location = New System.Drawing.Point(184, 168)
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(44, 22)
        Me.txtDati4.TabIndex = 25
        Me.txtDati4.Text = "Dati4"
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelD
        '
        Me.LabelD.AutoSize = True
        Me.LabelD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelD.Location = New System.Drawing.Point(166, 172)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(15, 14)
        Me.LabelD.TabIndex = 24
        Me.LabelD.Text = "D"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(140, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "mm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(232, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 12)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "mm"
        '
        'LabelB
        '
        Me.LabelB.AutoSize = True
        Me.LabelB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB.Location = New System.Drawing.Point(258, 172)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(14, 14)
        Me.LabelB.TabIndex = 27
        Me.LabelB.Text = "B"
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati5.Location = New System.Drawing.Point(276, 168)
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(44, 22)
        Me.txtDati5.TabIndex = 28
        Me.txtDati5.Text = "Dati5"
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(324, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "mm"
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati6.Location = New System.Drawing.Point(92, 196)
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(44, 22)
        Me.txtDati6.TabIndex = 31
        Me.txtDati6.Text = "Dati6"
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelA
        '
        Me.LabelA.AutoSize = True
        Me.LabelA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelA.Location = New System.Drawing.Point(76, 200)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(13, 14)
        Me.LabelA.TabIndex = 30
        Me.LabelA.Text = "a"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(140, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "mm"
        '
        'LabelG
        '
        Me.LabelG.AutoSize = True
        Me.LabelG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelG.Location = New System.Drawing.Point(166, 200)
        Me.LabelG.Name = "LabelG"
        Me.LabelG.Size = New System.Drawing.Size(14, 14)
        Me.LabelG.TabIndex = 33
        Me.LabelG.Text = "g"
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati7.Location = New System.Drawing.Point(184, 196)
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(44, 22)
        Me.txtDati7.TabIndex = 34
        Me.txtDati7.Text = "Dati7"
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(232, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "mm"
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati2.Location = New System.Drawing.Point(112, 276)
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(44, 22)
        Me.txtDati2.TabIndex = 46
        Me.txtDati2.Text = "Dati2"
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(160, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "mm"
        '
        'LabelRib
        '
        Me.LabelRib.AutoSize = True
        Me.LabelRib.Location = New System.Drawing.Point(104, 252)
        Me.LabelRib.Name = "LabelRib"
        Me.LabelRib.Size = New System.Drawing.Size(57, 12)
        Me.LabelRib.TabIndex = 37
        Me.LabelRib.Text = "リブプレート"
        '
        'LabelRibT
        '
        Me.LabelRibT.AutoSize = True
        Me.LabelRibT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRibT.Location = New System.Drawing.Point(168, 252)
        Me.LabelRibT.Name = "LabelRibT"
        Me.LabelRibT.Size = New System.Drawing.Size(12, 14)
        Me.LabelRibT.TabIndex = 38
        Me.LabelRibT.Text = "t"
        '
        'txtDati8
        '
        Me.txtDati8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati8.Location = New System.Drawing.Point(184, 248)
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(44, 22)
        Me.txtDati8.TabIndex = 39
        Me.txtDati8.Text = "Dati8"
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(232, 252)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "mm"
        '
        'LabelRibH
        '
        Me.LabelRibH.AutoSize = True
        Me.LabelRibH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRibH.Location = New System.Drawing.Point(258, 252)
        Me.LabelRibH.Name = "LabelRibH"
        Me.LabelRibH.Size = New System.Drawing.Size(14, 14)
        Me.LabelRibH.TabIndex = 41
        Me.LabelRibH.Text = "h"
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDati9.Location = New System.Drawing.Point(276, 248)
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(44, 22)
        Me.txtDati9.TabIndex = 42
        Me.txtDati9.Text = "Dati9"
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(324, 252)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "mm"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(8, 408)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 12)
        Me.Label44.TabIndex = 76
        Me.Label44.Text = "使用材料"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 304)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 12)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "設計応力"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "ベース形状"
        '
        'lblSection3
        '
        Me.lblSection3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection3.Location = New System.Drawing.Point(224, 148)
        Me.lblSection3.Name = "lblSection3"
        Me.lblSection3.Size = New System.Drawing.Size(40, 16)
        Me.lblSection3.TabIndex = 18
        Me.lblSection3.Text = "*"
        Me.lblSection3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSection4
        '
        Me.lblSection4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection4.Location = New System.Drawing.Point(280, 148)
        Me.lblSection4.Name = "lblSection4"
        Me.lblSection4.Size = New System.Drawing.Size(40, 16)
        Me.lblSection4.TabIndex = 19
        Me.lblSection4.Text = "*"
        Me.lblSection4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSection2
        '
        Me.lblSection2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection2.Location = New System.Drawing.Point(168, 148)
        Me.lblSection2.Name = "lblSection2"
        Me.lblSection2.Size = New System.Drawing.Size(40, 16)
        Me.lblSection2.TabIndex = 17
        Me.lblSection2.Text = "*"
        Me.lblSection2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSection1
        '
        Me.lblSection1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection1.Location = New System.Drawing.Point(112, 148)
        Me.lblSection1.Name = "lblSection1"
        Me.lblSection1.Size = New System.Drawing.Size(40, 16)
        Me.lblSection1.TabIndex = 16
        Me.lblSection1.Text = "*"
        Me.lblSection1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSection0
        '
        Me.lblSection0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection0.Location = New System.Drawing.Point(56, 148)
        Me.lblSection0.Name = "lblSection0"
        Me.lblSection0.Size = New System.Drawing.Size(40, 16)
        Me.lblSection0.TabIndex = 15
        Me.lblSection0.Text = "*"
        Me.lblSection0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(268, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(11, 12)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "x"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "x"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(156, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "x"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "柱断面"
        '
        'txtAddi0
        '
        Me.txtAddi0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi0.Location = New System.Drawing.Point(56, 124)
        Me.txtAddi0.Name = "txtAddi0"
        Me.txtAddi0.Size = New System.Drawing.Size(40, 22)
        Me.txtAddi0.TabIndex = 5
        Me.txtAddi0.Text = "Addi0"
        Me.txtAddi0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddi1
        '
        Me.txtAddi1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi1.Location = New System.Drawing.Point(112, 124)
        Me.txtAddi1.Name = "txtAddi1"
        Me.txtAddi1.Size = New System.Drawing.Size(40, 22)
        Me.txtAddi1.TabIndex = 7
        Me.txtAddi1.Text = "Addi1"
        Me.txtAddi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddi2
        '
        Me.txtAddi2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi2.Location = New System.Drawing.Point(168, 124)
        Me.txtAddi2.Name = "txtAddi2"
        Me.txtAddi2.Size = New System.Drawing.Size(40, 22)
        Me.txtAddi2.TabIndex = 9
        Me.txtAddi2.Text = "Addi2"
        Me.txtAddi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddi3
        '
        Me.txtAddi3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi3.Location = New System.Drawing.Point(224, 124)
        Me.txtAddi3.Name = "txtAddi3"
        Me.txtAddi3.Size = New System.Drawing.Size(40, 22)
        Me.txtAddi3.TabIndex = 11
        Me.txtAddi3.Text = "Addi3"
        Me.txtAddi3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddi4
        '
        Me.txtAddi4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi4.Location = New System.Drawing.Point(280, 124)
        Me.txtAddi4.Name = "txtAddi4"
        Me.txtAddi4.Size = New System.Drawing.Size(40, 22)
        Me.txtAddi4.TabIndex = 13
        Me.txtAddi4.Text = "Addi4"
        Me.txtAddi4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(324, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "mm"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radShape5)
        Me.Panel2.Controls.Add(Me.radShape4)
        Me.Panel2.Controls.Add(Me.radShape3)
        Me.Panel2.Controls.Add(Me.radShape2)
        Me.Panel2.Controls.Add(Me.radShape1)
        Me.Panel2.Controls.Add(Me.radShape0)
        Me.Panel2.Location = New System.Drawing.Point(4, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 64)
        Me.Panel2.TabIndex = 3
        '
        'radShape5
        '
        Me.radShape5.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape5.AutoSize = True
        Me.radShape5.ImageIndex = 5
        Me.radShape5.ImageList = Me.ImgBase1
        Me.radShape5.Location = New System.Drawing.Point(284, 4)
        Me.radShape5.Name = "radShape5"
        Me.radShape5.Size = New System.Drawing.Size(54, 54)
        Me.radShape5.TabIndex = 5
        Me.radShape5.TabStop = True
        Me.radShape5.UseVisualStyleBackColor = True
        '
        'ImgBase1
        '
        Me.ImgBase1.ImageStream = CType(resources.GetObject("ImgBase1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgBase1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImgBase1.Images.SetKeyName(0, "SBase1_1.bmp")
        Me.ImgBase1.Images.SetKeyName(1, "SBase1_2.bmp")
        Me.ImgBase1.Images.SetKeyName(2, "SBase1_3.bmp")
        Me.ImgBase1.Images.SetKeyName(3, "SBase1_4.bmp")
        Me.ImgBase1.Images.SetKeyName(4, "SBase1_5.bmp")
        Me.ImgBase1.Images.SetKeyName(5, "SBase1_6.bmp")
        '
        'radShape4
        '
        Me.radShape4.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape4.AutoSize = True
        Me.radShape4.ImageIndex = 4
        Me.radShape4.ImageList = Me.ImgBase1
        Me.radShape4.Location = New System.Drawing.Point(228, 4)
        Me.radShape4.Name = "radShape4"
        Me.radShape4.Size = New System.Drawing.Size(54, 54)
        Me.radShape4.TabIndex = 4
        Me.radShape4.TabStop = True
        Me.radShape4.UseVisualStyleBackColor = True
        '
        'radShape3
        '
        Me.radShape3.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape3.AutoSize = True
        Me.radShape3.ImageIndex = 3
        Me.radShape3.ImageList = Me.ImgBase1
        Me.radShape3.Location = New System.Drawing.Point(172, 4)
        Me.radShape3.Name = "radShape3"
        Me.radShape3.Size = New System.Drawing.Size(54, 54)
        Me.radShape3.TabIndex = 3
        Me.radShape3.TabStop = True
        Me.radShape3.UseVisualStyleBackColor = True
        '
        'radShape2
        '
        Me.radShape2.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape2.AutoSize = True
        Me.radShape2.ImageIndex = 2
        Me.radShape2.ImageList = Me.ImgBase1
        Me.radShape2.Location = New System.Drawing.Point(116, 4)
        Me.radShape2.Name = "radShape2"
        Me.radShape2.Size = New System.Drawing.Size(54, 54)
        Me.radShape2.TabIndex = 2
        Me.radShape2.TabStop = True
        Me.radShape2.UseVisualStyleBackColor = True
        '
        'radShape1
        '
        Me.radShape1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape1.AutoSize = True
        Me.radShape1.ImageIndex = 1
        Me.radShape1.ImageList = Me.ImgBase1
        Me.radShape1.Location = New System.Drawing.Point(60, 4)
        Me.radShape1.Name = "radShape1"
        Me.radShape1.Size = New System.Drawing.Size(54, 54)
        Me.radShape1.TabIndex = 1
        Me.radShape1.TabStop = True
        Me.radShape1.UseVisualStyleBackColor = True
        '
        'radShape0
        '
        Me.radShape0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radShape0.AutoSize = True
        Me.radShape0.BackColor = System.Drawing.Color.Transparent
        Me.radShape0.ImageIndex = 0
        Me.radShape0.ImageList = Me.ImgBase1
        Me.radShape0.Location = New System.Drawing.Point(4, 4)
        Me.radShape0.Name = "radShape0"
        Me.radShape0.Size = New System.Drawing.Size(54, 54)
        Me.radShape0.TabIndex = 0
        Me.radShape0.TabStop = True
        Me.radShape0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "柱形状とボルト本数"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.txtAddi5)
        Me.TabPage2.Controls.Add(Me.chkGosei)
        Me.TabPage2.Controls.Add(Me.LabelBoltL)
        Me.TabPage2.Controls.Add(Me.chkAlpha)
        Me.TabPage2.Controls.Add(Me.chkBolt)
        Me.TabPage2.Controls.Add(Me.chkFb)
        Me.TabPage2.Controls.Add(Me.chkZenvafen)
        Me.TabPage2.Controls.Add(Me.LabelGamma)
        Me.TabPage2.Controls.Add(Me.txtSvf13)
        Me.TabPage2.Controls.Add(Me.LabelAlpha)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.txtSvf14)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(360, 518)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "その他の設定"
        '
        'txtAddi5
        '
        Me.txtAddi5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddi5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddi5.Location = New System.Drawing.Point(136, 448)
        Me.txtAddi5.Name = "txtAddi5"
        Me.txtAddi5.Size = New System.Drawing.Size(44, 22)
        Me.txtAddi5.TabIndex = 19
        Me.txtAddi5.Text = "Addi5"
        Me.txtAddi5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkGosei
        '
        Me.chkGosei.AutoSize = True
        Me.chkGosei.Location = New System.Drawing.Point(16, 428)
        Me.chkGosei.Name = "chkGosei"
        Me.chkGosei.Size = New System.Drawing.Size(163, 16)
        Me.chkGosei.TabIndex = 17
        Me.chkGosei.Text = "ベースの回転剛性を計算する"
        Me.chkGosei.UseVisualStyleBackColor = True
        '
        'LabelBoltL
        '
        Me.LabelBoltL.AutoSize = True
        Me.LabelBoltL.Location = New System.Drawing.Point(32, 452)
        Me.LabelBoltL.Name = "LabelBoltL"
        Me.LabelBoltL.Size = New System.Drawing.Size(100, 12)
        Me.LabelBoltL.TabIndex = 18
        Me.LabelBoltL.Text = "アンカーボルトの長さ"
        '
        'chkAlpha
        '
        Me.chkAlpha.AutoSize = True
        Me.chkAlpha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlpha.Location = New System.Drawing.Point(46, 380)
        Me.chkAlpha.Name = "chkAlpha"
        Me.chkAlpha.Size = New System.Drawing.Size(224, 17)
        Me.chkAlpha.TabIndex = 11
        Me.chkAlpha.Text = "α の値は 400N級 1.3 ・ 490N級 1.2 とする"
        '
        'chkBolt
        '
        Me.chkBolt.Location = New System.Drawing.Point(16, 304)
        Me.chkBolt.Name = "chkBolt"
        Me.chkBolt.Size = New System.Drawing.Size(184, 16)
        Me.chkBolt.TabIndex = 6
        Me.chkBolt.Text = "アンカーボルトの伸び能力がある"
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFb.Location = New System.Drawing.Point(16, 236)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(271, 17)
        Me.chkFb.TabIndex = 3
        Me.chkFb.Text = "ベースプレートの短期許容曲げ応力度 fb を F とする"
        '
        'chkZenvafen
        '
        Me.chkZenvafen.Location = New System.Drawing.Point(16, 280)
        Me.chkZenvafen.Name = "chkZenvafen"
        Me.chkZenvafen.Size = New System.Drawing.Size(176, 16)
        Me.chkZenvafen.TabIndex = 5
        Me.chkZenvafen.Text = "終局耐力の検定を行なう"
        '
        'LabelGamma
        '
        Me.LabelGamma.AutoSize = True
        Me.LabelGamma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGamma.Location = New System.Drawing.Point(44, 328)
        Me.LabelGamma.Name = "LabelGamma"
        Me.LabelGamma.Size = New System.Drawing.Size(122, 13)
        Me.LabelGamma.TabIndex = 7
        Me.LabelGamma.Text = "終局時応力の割増率 γ"
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(200, 324)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf13.TabIndex = 8
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAlpha
        '
        Me.LabelAlpha.AutoSize = True
        Me.LabelAlpha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlpha.Location = New System.Drawing.Point(44, 356)
        Me.LabelAlpha.Name = "LabelAlpha"
        Me.LabelAlpha.Size = New System.Drawing.Size(142, 13)
        Me.LabelAlpha.TabIndex = 9
        Me.LabelAlpha.Text = "全塑性モーメントの割増率 α"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(184, 452)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 12)
        Me.Label59.TabIndex = 20
        Me.Label59.Text = "mm"
        '
        'txtSvf14
        '
        Me.txtSvf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf14.Location = New System.Drawing.Point(200, 352)
        Me.txtSvf14.Name = "txtSvf14"
        Me.txtSvf14.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf14.TabIndex = 10
        Me.txtSvf14.Text = "Svf14"
        Me.txtSvf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radSvi12)
        Me.Panel3.Controls.Add(Me.chkFt)
        Me.Panel3.Controls.Add(Me.chkFs)
        Me.Panel3.Controls.Add(Me.LabelFs)
        Me.Panel3.Controls.Add(Me.radSvi11)
        Me.Panel3.Controls.Add(Me.radSvi10)
        Me.Panel3.Controls.Add(Me.txtSvf10)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Controls.Add(Me.LabelConB)
        Me.Panel3.Controls.Add(Me.txtSvf11)
        Me.Panel3.Controls.Add(Me.LabelConD)
        Me.Panel3.Controls.Add(Me.Label70)
        Me.Panel3.Controls.Add(Me.txtSvf12)
        Me.Panel3.Controls.Add(Me.Label71)
        Me.Panel3.Location = New System.Drawing.Point(8, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(324, 180)
        Me.Panel3.TabIndex = 1
        '
        'radSvi12
        '
        Me.radSvi12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSvi12.Location = New System.Drawing.Point(8, 128)
        Me.radSvi12.Name = "radSvi12"
        Me.radSvi12.Size = New System.Drawing.Size(208, 20)
        Me.radSvi12.TabIndex = 7
        Me.radSvi12.Text = "根巻き柱のせん断抵抗による"
        '
        'chkFt
        '
        Me.chkFt.AutoSize = True
        Me.chkFt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFt.Location = New System.Drawing.Point(36, 104)
        Me.chkFt.Name = "chkFt"
        Me.chkFt.Size = New System.Drawing.Size(195, 17)
        Me.chkFt.TabIndex = 6
        Me.chkFt.Text = "せん断を考慮した ft の低減を行なう"
        '
        'chkFs
        '
        Me.chkFs.AutoSize = True
        Me.chkFs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFs.Location = New System.Drawing.Point(36, 80)
        Me.chkFs.Name = "chkFs"
        Me.chkFs.Size = New System.Drawing.Size(157, 17)
        Me.chkFs.TabIndex = 5
        Me.chkFs.Text = "fs の値を自動的に設定する"
        '
        'LabelFs
        '
        Me.LabelFs.AutoSize = True
        Me.LabelFs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFs.Location = New System.Drawing.Point(36, 56)
        Me.LabelFs.Name = "LabelFs"
        Me.LabelFs.Size = New System.Drawing.Size(94, 13)
        Me.LabelFs.TabIndex = 2
        Me.LabelFs.Text = "アンカーボルトの fs"
        '
        'radSvi11
        '
        Me.radSvi11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSvi11.Location = New System.Drawing.Point(8, 28)
        Me.radSvi11.Name = "radSvi11"
        Me.radSvi11.Size = New System.Drawing.Size(188, 20)
        Me.radSvi11.TabIndex = 1
        Me.radSvi11.Text = "アンカーボルトのせん断抵抗による"
        '
        'radSvi10
        '
        Me.radSvi10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSvi10.Location = New System.Drawing.Point(8, 4)
        Me.radSvi10.Name = "radSvi10"
        Me.radSvi10.Size = New System.Drawing.Size(192, 20)
        Me.radSvi10.TabIndex = 0
        Me.radSvi10.Text = "ベースプレート下面の摩擦による"
        '
        'txtSvf10
        '
        Me.txtSvf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf10.Location = New System.Drawing.Point(140, 52)
        Me.txtSvf10.Name = "txtSvf10"
        Me.txtSvf10.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf10.TabIndex = 3
        Me.txtSvf10.Text = "Svf10"
        Me.txtSvf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Gray
        Me.Label69.Location = New System.Drawing.Point(188, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(43, 12)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "N/mm2"
        '
        'LabelConB
        '
        Me.LabelConB.AutoSize = True
        Me.LabelConB.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelConB.Location = New System.Drawing.Point(36, 156)
        Me.LabelConB.Name = "LabelConB"
        Me.LabelConB.Size = New System.Drawing.Size(86, 12)
        Me.LabelConB.TabIndex = 8
        Me.LabelConB.Text = "根巻き柱断面 B"
        '
        'txtSvf11
        '
        Me.txtSvf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf11.Location = New System.Drawing.Point(128, 152)
        Me.txtSvf11.Name = "txtSvf11"
        Me.txtSvf11.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf11.TabIndex = 9
        Me.txtSvf11.Text = "Svf11"
        Me.txtSvf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelConD
        '
        Me.LabelConD.AutoSize = True
        Me.LabelConD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConD.Location = New System.Drawing.Point(204, 154)
        Me.LabelConD.Name = "LabelConD"
        Me.LabelConD.Size = New System.Drawing.Size(15, 14)
        Me.LabelConD.TabIndex = 11
        Me.LabelConD.Text = "D"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Gray
        Me.Label70.Location = New System.Drawing.Point(176, 156)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(23, 12)
        Me.Label70.TabIndex = 10
        Me.Label70.Text = "mm"
        '
        'txtSvf12
        '
        Me.txtSvf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(224, 152)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(44, 22)
        Me.txtSvf12.TabIndex = 12
        Me.txtSvf12.Text = "Svf12"
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(272, 156)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(23, 12)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "mm"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 408)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(94, 12)
        Me.Label74.TabIndex = 16
        Me.Label74.Text = "回転剛性の計算"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 216)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(177, 12)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "ベースプレートの許容曲げ応力度"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 260)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(94, 12)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "終局耐力の検定"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 12)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(149, 12)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "せん断力に対する設計方法"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(16, 200)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(57, 12)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "計算結果"
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.Gray
        Me.LabelInfo.Location = New System.Drawing.Point(76, 200)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(221, 13)
        Me.LabelInfo.TabIndex = 2
        Me.LabelInfo.Text = "左の数値が 「条件1」 ・ 右の数値が 「条件2」"
        '
        'picExp
        '
        Me.picExp.Image = My.Resources.Resources.SBase1_B1
        Me.picExp.Location = New System.Drawing.Point(200, 68)
        Me.picExp.Name = "picExp"
        Me.picExp.Size = New System.Drawing.Size(140, 120)
        Me.picExp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExp.TabIndex = 8
        Me.picExp.TabStop = False
        '
        'LinkRefresh
        '
        Me.LinkRefresh.AutoSize = True
        Me.LinkRefresh.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRefresh.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkRefresh.Location = New System.Drawing.Point(24, 92)
        Me.LinkRefresh.Name = "LinkRefresh"
        Me.LinkRefresh.Size = New System.Drawing.Size(29, 12)
        Me.LinkRefresh.TabIndex = 107
        Me.LinkRefresh.TabStop = True
        Me.LinkRefresh.Text = "更新"
        '
        'picShape
        '
        Me.picShape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picShape.Location = New System.Drawing.Point(64, 68)
        Me.picShape.Name = "picShape"
        Me.picShape.Size = New System.Drawing.Size(120, 120)
        Me.picShape.TabIndex = 106
        Me.picShape.TabStop = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(24, 72)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(31, 12)
        Me.Label75.TabIndex = 105
        Me.Label75.Text = "略図"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(735, 617)
        Me.Controls.Add(Me.LinkRefresh)
        Me.Controls.Add(Me.picShape)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.picExp)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label62)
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
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
