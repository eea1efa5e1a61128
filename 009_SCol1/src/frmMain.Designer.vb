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
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkBolt = New System.Windows.Forms.CheckBox
        Me.chkZakutsu2 = New System.Windows.Forms.CheckBox
        Me.chkZakutsu1 = New System.Windows.Forms.CheckBox
        Me.chkMasatsu = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radM1 = New System.Windows.Forms.RadioButton
        Me.radM0 = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radAxis1 = New System.Windows.Forms.RadioButton
        Me.radAxis0 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radLoad1 = New System.Windows.Forms.RadioButton
        Me.radLoad0 = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.cboSteelMat = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.LabelM = New System.Windows.Forms.Label
        Me.cboBoltMat = New System.Windows.Forms.ComboBox
        Me.cboBolt = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.txtDati30 = New System.Windows.Forms.NumericUpDown
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.LabelN = New System.Windows.Forms.Label
        Me.lblSection = New System.Windows.Forms.Label
        Me.LabelQ = New System.Windows.Forms.Label
        Me.cboMemb = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chkStress = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LabelM0 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.txtDatf33 = New System.Windows.Forms.TextBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf32 = New System.Windows.Forms.TextBox
        Me.LabelLky = New System.Windows.Forms.Label
        Me.txtDatf31 = New System.Windows.Forms.TextBox
        Me.LabelL = New System.Windows.Forms.Label
        Me.txtDatf30 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.LabelLkx = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.LabelPitch = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.LabelT = New System.Windows.Forms.Label
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.ImgHifuku = New System.Windows.Forms.ImageList(Me.components)
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkFb = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.PanelLoad2 = New System.Windows.Forms.Panel
        Me.lblLoad2 = New System.Windows.Forms.Label
        Me.LinkDelete2 = New System.Windows.Forms.LinkLabel
        Me.lblBoth2 = New System.Windows.Forms.Label
        Me.lblName2 = New System.Windows.Forms.Label
        Me.lblExp2 = New System.Windows.Forms.Label
        Me.LinkEdit2 = New System.Windows.Forms.LinkLabel
        Me.lblInp22_3 = New System.Windows.Forms.Label
        Me.lblInp22_4 = New System.Windows.Forms.Label
        Me.lblInp22_2 = New System.Windows.Forms.Label
        Me.lblInp22_1 = New System.Windows.Forms.Label
        Me.lblInp22_0 = New System.Windows.Forms.Label
        Me.lblInp12_4 = New System.Windows.Forms.Label
        Me.lblInp12_3 = New System.Windows.Forms.Label
        Me.lblInp12_2 = New System.Windows.Forms.Label
        Me.lblInp12_1 = New System.Windows.Forms.Label
        Me.lblInp12_0 = New System.Windows.Forms.Label
        Me.picLoad2 = New System.Windows.Forms.PictureBox
        Me.PanelLoad1 = New System.Windows.Forms.Panel
        Me.LinkDelete1 = New System.Windows.Forms.LinkLabel
        Me.lblLoad1 = New System.Windows.Forms.Label
        Me.lblBoth1 = New System.Windows.Forms.Label
        Me.lblName1 = New System.Windows.Forms.Label
        Me.lblExp1 = New System.Windows.Forms.Label
        Me.LinkEdit1 = New System.Windows.Forms.LinkLabel
        Me.lblInp21_3 = New System.Windows.Forms.Label
        Me.lblInp21_4 = New System.Windows.Forms.Label
        Me.lblInp21_2 = New System.Windows.Forms.Label
        Me.lblInp21_1 = New System.Windows.Forms.Label
        Me.lblInp21_0 = New System.Windows.Forms.Label
        Me.lblInp11_4 = New System.Windows.Forms.Label
        Me.lblInp11_3 = New System.Windows.Forms.Label
        Me.lblInp11_2 = New System.Windows.Forms.Label
        Me.lblInp11_1 = New System.Windows.Forms.Label
        Me.lblInp11_0 = New System.Windows.Forms.Label
        Me.picLoad1 = New System.Windows.Forms.PictureBox
        Me.PanelLoad0 = New System.Windows.Forms.Panel
        Me.LinkDelete0 = New System.Windows.Forms.LinkLabel
        Me.lblLoad0 = New System.Windows.Forms.Label
        Me.lblBoth0 = New System.Windows.Forms.Label
        Me.lblName0 = New System.Windows.Forms.Label
        Me.lblExp0 = New System.Windows.Forms.Label
        Me.LinkEdit0 = New System.Windows.Forms.LinkLabel
        Me.lblInp20_3 = New System.Windows.Forms.Label
        Me.lblInp20_4 = New System.Windows.Forms.Label
        Me.lblInp20_2 = New System.Windows.Forms.Label
        Me.lblInp20_1 = New System.Windows.Forms.Label
        Me.lblInp20_0 = New System.Windows.Forms.Label
        Me.lblInp10_4 = New System.Windows.Forms.Label
        Me.lblInp10_3 = New System.Windows.Forms.Label
        Me.lblInp10_2 = New System.Windows.Forms.Label
        Me.lblInp10_1 = New System.Windows.Forms.Label
        Me.lblInp10_0 = New System.Windows.Forms.Label
        Me.picLoad0 = New System.Windows.Forms.PictureBox
        Me.LinkAllMemb = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PanelLoad2.SuspendLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad1.SuspendLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad0.SuspendLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnCalc.Text = "計算"
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(64, 484)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(324, 16)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 484)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label11)
        Me.PanelResult.Controls.Add(Me.Label75)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label3)
        Me.PanelResult.Controls.Add(Me.Label58)
        Me.PanelResult.Controls.Add(Me.Label68)
        Me.PanelResult.Controls.Add(Me.Label54)
        Me.PanelResult.Controls.Add(Me.Label2)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label9)
        Me.PanelResult.Controls.Add(Me.Label29)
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
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(12, 296)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(380, 176)
        Me.PanelResult.TabIndex = 5
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(272, 112)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(14, 14)
        Me.Label56.TabIndex = 73
        Me.Label56.Text = "δ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(272, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 14)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "δ / L"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(136, 92)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(41, 12)
        Me.Label75.TabIndex = 73
        Me.Label75.Text = "検定比"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(276, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "素材"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(132, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "許容応力度"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(264, 92)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "変位量"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(276, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "弱軸"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(276, 32)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "強軸"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(164, 152)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(16, 14)
        Me.Label68.TabIndex = 72
        Me.Label68.Text = "Q"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(164, 132)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(32, 14)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "M+N"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(164, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 14)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "M"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(12, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 12)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "設計応力"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(16, 68)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 14)
        Me.Label35.TabIndex = 71
        Me.Label35.Text = "N"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(16, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 14)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Q"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(136, 68)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 14)
        Me.Label50.TabIndex = 70
        Me.Label50.Text = "fc"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(136, 48)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 14)
        Me.Label49.TabIndex = 70
        Me.Label49.Text = "fb"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(136, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 14)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "ft"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(264, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 12)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "細長比"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 14)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "M"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(156, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "N/mm2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(36, 70)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 12)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "kN"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(36, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(292, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "mm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(36, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 12)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "kN.m"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(324, 28)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 19
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(324, 132)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(48, 16)
        Me.lblResf9.TabIndex = 19
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(324, 112)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 19
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(204, 152)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 19
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(204, 132)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(204, 112)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(204, 68)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(204, 48)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(204, 28)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(48, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(72, 48)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(72, 68)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 13
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(324, 68)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 13
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(324, 48)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 13
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(72, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "荷重形の編集"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(108, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(214, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "単位  A, B, C, D ： m, P ： kN, w ： kN/m2"
        '
        'chkBolt
        '
        Me.chkBolt.AutoSize = True
        Me.chkBolt.Location = New System.Drawing.Point(188, 140)
        Me.chkBolt.Name = "chkBolt"
        Me.chkBolt.Size = New System.Drawing.Size(114, 16)
        Me.chkBolt.TabIndex = 28
        Me.chkBolt.Text = "ボルトの検定を行う"
        Me.chkBolt.UseVisualStyleBackColor = True
        '
        'chkZakutsu2
        '
        Me.chkZakutsu2.AutoSize = True
        Me.chkZakutsu2.Location = New System.Drawing.Point(108, 424)
        Me.chkZakutsu2.Name = "chkZakutsu2"
        Me.chkZakutsu2.Size = New System.Drawing.Size(204, 16)
        Me.chkZakutsu2.TabIndex = 57
        Me.chkZakutsu2.Text = "断面検定位置に座屈止めが存在する"
        Me.chkZakutsu2.UseVisualStyleBackColor = True
        '
        'chkZakutsu1
        '
        Me.chkZakutsu1.AutoSize = True
        Me.chkZakutsu1.Location = New System.Drawing.Point(108, 400)
        Me.chkZakutsu1.Name = "chkZakutsu1"
        Me.chkZakutsu1.Size = New System.Drawing.Size(93, 16)
        Me.chkZakutsu1.TabIndex = 55
        Me.chkZakutsu1.Text = "横座屈を考慮"
        Me.chkZakutsu1.UseVisualStyleBackColor = True
        '
        'chkMasatsu
        '
        Me.chkMasatsu.AutoSize = True
        Me.chkMasatsu.Location = New System.Drawing.Point(188, 164)
        Me.chkMasatsu.Name = "chkMasatsu"
        Me.chkMasatsu.Size = New System.Drawing.Size(72, 16)
        Me.chkMasatsu.TabIndex = 29
        Me.chkMasatsu.Text = "二面摩擦"
        Me.chkMasatsu.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.radM1)
        Me.Panel4.Controls.Add(Me.radM0)
        Me.Panel4.Location = New System.Drawing.Point(72, 312)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(164, 24)
        Me.Panel4.TabIndex = 43
        '
        'radM1
        '
        Me.radM1.AutoSize = True
        Me.radM1.Location = New System.Drawing.Point(92, 4)
        Me.radM1.Name = "radM1"
        Me.radM1.Size = New System.Drawing.Size(59, 16)
        Me.radM1.TabIndex = 1
        Me.radM1.Text = "最大値"
        Me.radM1.UseVisualStyleBackColor = True
        '
        'radM0
        '
        Me.radM0.AutoSize = True
        Me.radM0.Checked = True
        Me.radM0.Location = New System.Drawing.Point(4, 4)
        Me.radM0.Name = "radM0"
        Me.radM0.Size = New System.Drawing.Size(81, 16)
        Me.radM0.TabIndex = 0
        Me.radM0.TabStop = True
        Me.radM0.Text = "中央部の値"
        Me.radM0.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radAxis1)
        Me.Panel2.Controls.Add(Me.radAxis0)
        Me.Panel2.Location = New System.Drawing.Point(72, 288)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(172, 24)
        Me.Panel2.TabIndex = 41
        '
        'radAxis1
        '
        Me.radAxis1.AutoSize = True
        Me.radAxis1.Location = New System.Drawing.Point(84, 4)
        Me.radAxis1.Name = "radAxis1"
        Me.radAxis1.Size = New System.Drawing.Size(67, 16)
        Me.radAxis1.TabIndex = 1
        Me.radAxis1.Text = "弱軸回り"
        Me.radAxis1.UseVisualStyleBackColor = True
        '
        'radAxis0
        '
        Me.radAxis0.AutoSize = True
        Me.radAxis0.Checked = True
        Me.radAxis0.Location = New System.Drawing.Point(4, 4)
        Me.radAxis0.Name = "radAxis0"
        Me.radAxis0.Size = New System.Drawing.Size(67, 16)
        Me.radAxis0.TabIndex = 0
        Me.radAxis0.TabStop = True
        Me.radAxis0.Text = "強軸回り"
        Me.radAxis0.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radLoad1)
        Me.Panel3.Controls.Add(Me.radLoad0)
        Me.Panel3.Location = New System.Drawing.Point(72, 264)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(128, 24)
        Me.Panel3.TabIndex = 39
        '
        'radLoad1
        '
        Me.radLoad1.AutoSize = True
        Me.radLoad1.Location = New System.Drawing.Point(56, 4)
        Me.radLoad1.Name = "radLoad1"
        Me.radLoad1.Size = New System.Drawing.Size(47, 16)
        Me.radLoad1.TabIndex = 1
        Me.radLoad1.Text = "短期"
        Me.radLoad1.UseVisualStyleBackColor = True
        '
        'radLoad0
        '
        Me.radLoad0.AutoSize = True
        Me.radLoad0.Checked = True
        Me.radLoad0.Location = New System.Drawing.Point(4, 4)
        Me.radLoad0.Name = "radLoad0"
        Me.radLoad0.Size = New System.Drawing.Size(47, 16)
        Me.radLoad0.TabIndex = 0
        Me.radLoad0.TabStop = True
        Me.radLoad0.Text = "長期"
        Me.radLoad0.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 462)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 58
        Me.Label44.Text = "鋼材"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat.Location = New System.Drawing.Point(44, 460)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat.TabIndex = 59
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 402)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 12)
        Me.Label57.TabIndex = 54
        Me.Label57.Text = "許容曲げの計算"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 440)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 57
        Me.Label41.Text = "使用材料"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 244)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 12)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "荷重と応力の計算"
        '
        'LabelM
        '
        Me.LabelM.AutoSize = True
        Me.LabelM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelM.Location = New System.Drawing.Point(12, 372)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(16, 14)
        Me.LabelM.TabIndex = 45
        Me.LabelM.Text = "M"
        '
        'cboBoltMat
        '
        Me.cboBoltMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoltMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoltMat.Items.AddRange(New Object() {"中ボルト", "高力ボルト F8T", "高力ボルト F10T", "高力ボルト F11T"})
        Me.cboBoltMat.Location = New System.Drawing.Point(164, 460)
        Me.cboBoltMat.Name = "cboBoltMat"
        Me.cboBoltMat.Size = New System.Drawing.Size(112, 22)
        Me.cboBoltMat.TabIndex = 61
        '
        'cboBolt
        '
        Me.cboBolt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt.Location = New System.Drawing.Point(120, 137)
        Me.cboBolt.Name = "cboBolt"
        Me.cboBolt.Size = New System.Drawing.Size(56, 22)
        Me.cboBolt.TabIndex = 27
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(124, 462)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 12)
        Me.Label34.TabIndex = 60
        Me.Label34.Text = "ボルト"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(292, 372)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "kN"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(110, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "-"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(240, 368)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(48, 23)
        Me.txtDatf15.TabIndex = 52
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati30
        '
        Me.txtDati30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati30.Location = New System.Drawing.Point(68, 137)
        Me.txtDati30.Name = "txtDati30"
        Me.txtDati30.Size = New System.Drawing.Size(40, 22)
        Me.txtDati30.TabIndex = 25
        Me.txtDati30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(144, 368)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 23)
        Me.txtDatf14.TabIndex = 49
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "端部ボルト"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(32, 368)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 23)
        Me.txtDatf13.TabIndex = 46
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelN
        '
        Me.LabelN.AutoSize = True
        Me.LabelN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelN.Location = New System.Drawing.Point(220, 372)
        Me.LabelN.Name = "LabelN"
        Me.LabelN.Size = New System.Drawing.Size(15, 14)
        Me.LabelN.TabIndex = 51
        Me.LabelN.Text = "N"
        '
        'lblSection
        '
        Me.lblSection.Location = New System.Drawing.Point(44, 118)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(232, 16)
        Me.lblSection.TabIndex = 23
        Me.lblSection.Text = "Section"
        '
        'LabelQ
        '
        Me.LabelQ.AutoSize = True
        Me.LabelQ.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQ.Location = New System.Drawing.Point(124, 372)
        Me.LabelQ.Name = "LabelQ"
        Me.LabelQ.Size = New System.Drawing.Size(16, 14)
        Me.LabelQ.TabIndex = 48
        Me.LabelQ.Text = "Q"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb.FormattingEnabled = True
        Me.cboMemb.Location = New System.Drawing.Point(120, 61)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(172, 22)
        Me.cboMemb.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(276, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "m"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(184, 37)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 12)
        Me.Label62.TabIndex = 7
        Me.Label62.Text = "m"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(92, 37)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 12)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(274, 93)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 12)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "mm"
        '
        'chkStress
        '
        Me.chkStress.AutoSize = True
        Me.chkStress.Location = New System.Drawing.Point(12, 344)
        Me.chkStress.Name = "chkStress"
        Me.chkStress.Size = New System.Drawing.Size(187, 16)
        Me.chkStress.TabIndex = 44
        Me.chkStress.Text = "すべての設計応力を直接入力する"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 5)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(228, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(212, 93)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "x"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 292)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "荷重方向"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelM0
        '
        Me.LabelM0.AutoSize = True
        Me.LabelM0.Location = New System.Drawing.Point(8, 316)
        Me.LabelM0.Name = "LabelM0"
        Me.LabelM0.Size = New System.Drawing.Size(51, 12)
        Me.LabelM0.TabIndex = 42
        Me.LabelM0.Text = "設計曲げ"
        Me.LabelM0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 268)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "荷重種別"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(84, 372)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 12)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "kN・m"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "表題"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(196, 372)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 12)
        Me.Label27.TabIndex = 50
        Me.Label27.Text = "kN"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(152, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "x"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(92, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "x"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(136, 33)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf11.TabIndex = 6
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf33
        '
        Me.txtDatf33.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf33.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf33.Location = New System.Drawing.Point(228, 89)
        Me.txtDatf33.Name = "txtDatf33"
        Me.txtDatf33.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf33.TabIndex = 21
        Me.txtDatf33.Text = "Datf33"
        Me.txtDatf33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(228, 33)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf12.TabIndex = 9
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf32
        '
        Me.txtDatf32.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf32.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf32.Location = New System.Drawing.Point(164, 89)
        Me.txtDatf32.Name = "txtDatf32"
        Me.txtDatf32.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf32.TabIndex = 19
        Me.txtDatf32.Text = "Datf32"
        Me.txtDatf32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLky
        '
        Me.LabelLky.AutoSize = True
        Me.LabelLky.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLky.Location = New System.Drawing.Point(204, 37)
        Me.LabelLky.Name = "LabelLky"
        Me.LabelLky.Size = New System.Drawing.Size(23, 12)
        Me.LabelLky.TabIndex = 8
        Me.LabelLky.Text = "lky"
        '
        'txtDatf31
        '
        Me.txtDatf31.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf31.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf31.Location = New System.Drawing.Point(104, 89)
        Me.txtDatf31.Name = "txtDatf31"
        Me.txtDatf31.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf31.TabIndex = 17
        Me.txtDatf31.Text = "Datf31"
        Me.txtDatf31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(20, 36)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = "L"
        '
        'txtDatf30
        '
        Me.txtDatf30.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf30.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf30.Location = New System.Drawing.Point(44, 89)
        Me.txtDatf30.Name = "txtDatf30"
        Me.txtDatf30.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf30.TabIndex = 15
        Me.txtDatf30.Text = "Datf30"
        Me.txtDatf30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "断面"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(44, 33)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 23)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLkx
        '
        Me.LabelLkx.AutoSize = True
        Me.LabelLkx.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLkx.Location = New System.Drawing.Point(112, 37)
        Me.LabelLkx.Name = "LabelLkx"
        Me.LabelLkx.Size = New System.Drawing.Size(23, 12)
        Me.LabelLkx.TabIndex = 5
        Me.LabelLkx.Text = "lkx"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "部材"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "[", "C", "L", "CT", "2[", "2C", "2L", "2CT", "□", "○", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(44, 61)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(68, 20)
        Me.cboShape.TabIndex = 12
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 192)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(84, 12)
        Me.Label67.TabIndex = 30
        Me.Label67.Text = "組立て材の場合"
        '
        'LabelPitch
        '
        Me.LabelPitch.AutoSize = True
        Me.LabelPitch.Location = New System.Drawing.Point(100, 192)
        Me.LabelPitch.Name = "LabelPitch"
        Me.LabelPitch.Size = New System.Drawing.Size(78, 12)
        Me.LabelPitch.TabIndex = 31
        Me.LabelPitch.Text = "つづり材の間隔"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(188, 188)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 23)
        Me.txtDatf16.TabIndex = 32
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelT.Location = New System.Drawing.Point(100, 220)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(74, 12)
        Me.LabelT.TabIndex = 33
        Me.LabelT.Text = "つづり材の厚さ"
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(188, 216)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 23)
        Me.txtDatf17.TabIndex = 34
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(240, 192)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 12)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "mm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(240, 220)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(23, 12)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "mm"
        '
        'ImgHifuku
        '
        Me.ImgHifuku.ImageStream = CType(resources.GetObject("ImgHifuku.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgHifuku.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgHifuku.Images.SetKeyName(0, "Hifuku1.bmp")
        Me.ImgHifuku.Images.SetKeyName(1, "Hifuku2.bmp")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "計算結果"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkFb)
        Me.Panel1.Controls.Add(Me.LabelPitch)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.txtDatf16)
        Me.Panel1.Controls.Add(Me.LabelT)
        Me.Panel1.Controls.Add(Me.chkBolt)
        Me.Panel1.Controls.Add(Me.txtDatf17)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.chkZakutsu2)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.cboShape)
        Me.Panel1.Controls.Add(Me.chkZakutsu1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkMasatsu)
        Me.Panel1.Controls.Add(Me.LabelLkx)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.txtDatf10)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.txtDatf30)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.LabelL)
        Me.Panel1.Controls.Add(Me.cboSteelMat)
        Me.Panel1.Controls.Add(Me.txtDatf31)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.LabelLky)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.txtDatf32)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.txtDatf12)
        Me.Panel1.Controls.Add(Me.LabelM)
        Me.Panel1.Controls.Add(Me.txtDatf33)
        Me.Panel1.Controls.Add(Me.cboBoltMat)
        Me.Panel1.Controls.Add(Me.txtDatf11)
        Me.Panel1.Controls.Add(Me.cboBolt)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtDatf15)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtDati30)
        Me.Panel1.Controls.Add(Me.LabelM0)
        Me.Panel1.Controls.Add(Me.txtDatf14)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtDatf13)
        Me.Panel1.Controls.Add(Me.txtTitle)
        Me.Panel1.Controls.Add(Me.LabelN)
        Me.Panel1.Controls.Add(Me.chkStress)
        Me.Panel1.Controls.Add(Me.lblSection)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.LabelQ)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.cboMemb)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(404, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 488)
        Me.Panel1.TabIndex = 0
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Location = New System.Drawing.Point(208, 400)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(94, 16)
        Me.chkFb.TabIndex = 56
        Me.chkFb.Text = "旧規準で計算"
        Me.chkFb.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PanelLoad2)
        Me.Panel6.Controls.Add(Me.PanelLoad1)
        Me.Panel6.Controls.Add(Me.PanelLoad0)
        Me.Panel6.Location = New System.Drawing.Point(12, 84)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(384, 180)
        Me.Panel6.TabIndex = 3
        '
        'PanelLoad2
        '
        Me.PanelLoad2.Controls.Add(Me.lblLoad2)
        Me.PanelLoad2.Controls.Add(Me.LinkDelete2)
        Me.PanelLoad2.Controls.Add(Me.lblBoth2)
        Me.PanelLoad2.Controls.Add(Me.lblName2)
        Me.PanelLoad2.Controls.Add(Me.lblExp2)
        Me.PanelLoad2.Controls.Add(Me.LinkEdit2)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_3)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_4)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_2)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_1)
        Me.PanelLoad2.Controls.Add(Me.lblInp22_0)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_4)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_3)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_2)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_1)
        Me.PanelLoad2.Controls.Add(Me.lblInp12_0)
        Me.PanelLoad2.Controls.Add(Me.picLoad2)
        Me.PanelLoad2.Location = New System.Drawing.Point(380, 4)
        Me.PanelLoad2.Name = "PanelLoad2"
        Me.PanelLoad2.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad2.TabIndex = 2
        '
        'lblLoad2
        '
        Me.lblLoad2.AutoSize = True
        Me.lblLoad2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad2.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad2.Name = "lblLoad2"
        Me.lblLoad2.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad2.TabIndex = 0
        Me.lblLoad2.Text = "荷重形3"
        '
        'LinkDelete2
        '
        Me.LinkDelete2.AutoSize = True
        Me.LinkDelete2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete2.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete2.Name = "LinkDelete2"
        Me.LinkDelete2.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete2.TabIndex = 1
        Me.LinkDelete2.TabStop = True
        Me.LinkDelete2.Tag = "2"
        Me.LinkDelete2.Text = "削除"
        '
        'lblBoth2
        '
        Me.lblBoth2.AutoSize = True
        Me.lblBoth2.BackColor = System.Drawing.Color.White
        Me.lblBoth2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth2.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth2.Name = "lblBoth2"
        Me.lblBoth2.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth2.TabIndex = 2
        Me.lblBoth2.Text = "片側"
        '
        'lblName2
        '
        Me.lblName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2.Location = New System.Drawing.Point(48, 130)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(128, 16)
        Me.lblName2.TabIndex = 2
        Me.lblName2.Text = "0"
        '
        'lblExp2
        '
        Me.lblExp2.AutoSize = True
        Me.lblExp2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp2.Location = New System.Drawing.Point(8, 130)
        Me.lblExp2.Name = "lblExp2"
        Me.lblExp2.Size = New System.Drawing.Size(40, 13)
        Me.lblExp2.TabIndex = 11
        Me.lblExp2.Text = "説明 ："
        '
        'LinkEdit2
        '
        Me.LinkEdit2.AutoSize = True
        Me.LinkEdit2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit2.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit2.Name = "LinkEdit2"
        Me.LinkEdit2.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit2.TabIndex = 0
        Me.LinkEdit2.TabStop = True
        Me.LinkEdit2.Tag = "2"
        Me.LinkEdit2.Text = "編集"
        '
        'lblInp22_3
        '
        Me.lblInp22_3.AutoSize = True
        Me.lblInp22_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp22_3.Name = "lblInp22_3"
        Me.lblInp22_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_3.TabIndex = 11
        Me.lblInp22_3.Text = "3"
        '
        'lblInp22_4
        '
        Me.lblInp22_4.AutoSize = True
        Me.lblInp22_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp22_4.Name = "lblInp22_4"
        Me.lblInp22_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_4.TabIndex = 9
        Me.lblInp22_4.Text = "4"
        '
        'lblInp22_2
        '
        Me.lblInp22_2.AutoSize = True
        Me.lblInp22_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp22_2.Name = "lblInp22_2"
        Me.lblInp22_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_2.TabIndex = 8
        Me.lblInp22_2.Text = "2"
        '
        'lblInp22_1
        '
        Me.lblInp22_1.AutoSize = True
        Me.lblInp22_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp22_1.Name = "lblInp22_1"
        Me.lblInp22_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_1.TabIndex = 6
        Me.lblInp22_1.Text = "1"
        '
        'lblInp22_0
        '
        Me.lblInp22_0.AutoSize = True
        Me.lblInp22_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp22_0.Name = "lblInp22_0"
        Me.lblInp22_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_0.TabIndex = 4
        Me.lblInp22_0.Text = "0"
        '
        'lblInp12_4
        '
        Me.lblInp12_4.AutoSize = True
        Me.lblInp12_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp12_4.Name = "lblInp12_4"
        Me.lblInp12_4.Size = New System.Drawing.Size(23, 14)
        Me.lblInp12_4.TabIndex = 10
        Me.lblInp12_4.Text = "14"
        '
        'lblInp12_3
        '
        Me.lblInp12_3.AutoSize = True
        Me.lblInp12_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp12_3.Name = "lblInp12_3"
        Me.lblInp12_3.Size = New System.Drawing.Size(23, 14)
        Me.lblInp12_3.TabIndex = 10
        Me.lblInp12_3.Text = "13"
        '
        'lblInp12_2
        '
        Me.lblInp12_2.AutoSize = True
        Me.lblInp12_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp12_2.Name = "lblInp12_2"
        Me.lblInp12_2.Size = New System.Drawing.Size(23, 14)
        Me.lblInp12_2.TabIndex = 7
        Me.lblInp12_2.Text = "12"
        '
        'lblInp12_1
        '
        Me.lblInp12_1.AutoSize = True
        Me.lblInp12_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp12_1.Name = "lblInp12_1"
        Me.lblInp12_1.Size = New System.Drawing.Size(23, 14)
        Me.lblInp12_1.TabIndex = 5
        Me.lblInp12_1.Text = "11"
        '
        'lblInp12_0
        '
        Me.lblInp12_0.AutoSize = True
        Me.lblInp12_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp12_0.Name = "lblInp12_0"
        Me.lblInp12_0.Size = New System.Drawing.Size(23, 14)
        Me.lblInp12_0.TabIndex = 3
        Me.lblInp12_0.Text = "10"
        '
        'picLoad2
        '
        Me.picLoad2.Location = New System.Drawing.Point(4, 24)
        Me.picLoad2.Name = "picLoad2"
        Me.picLoad2.Size = New System.Drawing.Size(100, 100)
        Me.picLoad2.TabIndex = 0
        Me.picLoad2.TabStop = False
        '
        'PanelLoad1
        '
        Me.PanelLoad1.Controls.Add(Me.LinkDelete1)
        Me.PanelLoad1.Controls.Add(Me.lblLoad1)
        Me.PanelLoad1.Controls.Add(Me.lblBoth1)
        Me.PanelLoad1.Controls.Add(Me.lblName1)
        Me.PanelLoad1.Controls.Add(Me.lblExp1)
        Me.PanelLoad1.Controls.Add(Me.LinkEdit1)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_3)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_4)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_2)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_1)
        Me.PanelLoad1.Controls.Add(Me.lblInp21_0)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_4)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_3)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_2)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_1)
        Me.PanelLoad1.Controls.Add(Me.lblInp11_0)
        Me.PanelLoad1.Controls.Add(Me.picLoad1)
        Me.PanelLoad1.Location = New System.Drawing.Point(192, 4)
        Me.PanelLoad1.Name = "PanelLoad1"
        Me.PanelLoad1.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad1.TabIndex = 1
        '
        'LinkDelete1
        '
        Me.LinkDelete1.AutoSize = True
        Me.LinkDelete1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete1.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete1.Name = "LinkDelete1"
        Me.LinkDelete1.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete1.TabIndex = 2
        Me.LinkDelete1.TabStop = True
        Me.LinkDelete1.Tag = "1"
        Me.LinkDelete1.Text = "削除"
        '
        'lblLoad1
        '
        Me.lblLoad1.AutoSize = True
        Me.lblLoad1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad1.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad1.Name = "lblLoad1"
        Me.lblLoad1.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad1.TabIndex = 0
        Me.lblLoad1.Text = "荷重形2"
        '
        'lblBoth1
        '
        Me.lblBoth1.AutoSize = True
        Me.lblBoth1.BackColor = System.Drawing.Color.White
        Me.lblBoth1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth1.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth1.Name = "lblBoth1"
        Me.lblBoth1.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth1.TabIndex = 23
        Me.lblBoth1.Text = "片側"
        '
        'lblName1
        '
        Me.lblName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1.Location = New System.Drawing.Point(48, 130)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(128, 16)
        Me.lblName1.TabIndex = 22
        Me.lblName1.Text = "0"
        '
        'lblExp1
        '
        Me.lblExp1.AutoSize = True
        Me.lblExp1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp1.Location = New System.Drawing.Point(8, 130)
        Me.lblExp1.Name = "lblExp1"
        Me.lblExp1.Size = New System.Drawing.Size(40, 13)
        Me.lblExp1.TabIndex = 21
        Me.lblExp1.Text = "説明 ："
        '
        'LinkEdit1
        '
        Me.LinkEdit1.AutoSize = True
        Me.LinkEdit1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit1.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit1.Name = "LinkEdit1"
        Me.LinkEdit1.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit1.TabIndex = 1
        Me.LinkEdit1.TabStop = True
        Me.LinkEdit1.Tag = "1"
        Me.LinkEdit1.Text = "編集"
        '
        'lblInp21_3
        '
        Me.lblInp21_3.AutoSize = True
        Me.lblInp21_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp21_3.Name = "lblInp21_3"
        Me.lblInp21_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_3.TabIndex = 19
        Me.lblInp21_3.Text = "3"
        '
        'lblInp21_4
        '
        Me.lblInp21_4.AutoSize = True
        Me.lblInp21_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp21_4.Name = "lblInp21_4"
        Me.lblInp21_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_4.TabIndex = 19
        Me.lblInp21_4.Text = "4"
        '
        'lblInp21_2
        '
        Me.lblInp21_2.AutoSize = True
        Me.lblInp21_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp21_2.Name = "lblInp21_2"
        Me.lblInp21_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_2.TabIndex = 19
        Me.lblInp21_2.Text = "2"
        '
        'lblInp21_1
        '
        Me.lblInp21_1.AutoSize = True
        Me.lblInp21_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp21_1.Name = "lblInp21_1"
        Me.lblInp21_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_1.TabIndex = 19
        Me.lblInp21_1.Text = "1"
        '
        'lblInp21_0
        '
        Me.lblInp21_0.AutoSize = True
        Me.lblInp21_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp21_0.Name = "lblInp21_0"
        Me.lblInp21_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp21_0.TabIndex = 19
        Me.lblInp21_0.Text = "0"
        '
        'lblInp11_4
        '
        Me.lblInp11_4.AutoSize = True
        Me.lblInp11_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp11_4.Name = "lblInp11_4"
        Me.lblInp11_4.Size = New System.Drawing.Size(23, 14)
        Me.lblInp11_4.TabIndex = 18
        Me.lblInp11_4.Text = "14"
        '
        'lblInp11_3
        '
        Me.lblInp11_3.AutoSize = True
        Me.lblInp11_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp11_3.Name = "lblInp11_3"
        Me.lblInp11_3.Size = New System.Drawing.Size(23, 14)
        Me.lblInp11_3.TabIndex = 17
        Me.lblInp11_3.Text = "13"
        '
        'lblInp11_2
        '
        Me.lblInp11_2.AutoSize = True
        Me.lblInp11_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp11_2.Name = "lblInp11_2"
        Me.lblInp11_2.Size = New System.Drawing.Size(23, 14)
        Me.lblInp11_2.TabIndex = 16
        Me.lblInp11_2.Text = "12"
        '
        'lblInp11_1
        '
        Me.lblInp11_1.AutoSize = True
        Me.lblInp11_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp11_1.Name = "lblInp11_1"
        Me.lblInp11_1.Size = New System.Drawing.Size(23, 14)
        Me.lblInp11_1.TabIndex = 15
        Me.lblInp11_1.Text = "11"
        '
        'lblInp11_0
        '
        Me.lblInp11_0.AutoSize = True
        Me.lblInp11_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp11_0.Name = "lblInp11_0"
        Me.lblInp11_0.Size = New System.Drawing.Size(23, 14)
        Me.lblInp11_0.TabIndex = 14
        Me.lblInp11_0.Text = "10"
        '
        'picLoad1
        '
        Me.picLoad1.Location = New System.Drawing.Point(4, 24)
        Me.picLoad1.Name = "picLoad1"
        Me.picLoad1.Size = New System.Drawing.Size(100, 100)
        Me.picLoad1.TabIndex = 0
        Me.picLoad1.TabStop = False
        '
        'PanelLoad0
        '
        Me.PanelLoad0.Controls.Add(Me.LinkDelete0)
        Me.PanelLoad0.Controls.Add(Me.lblLoad0)
        Me.PanelLoad0.Controls.Add(Me.lblBoth0)
        Me.PanelLoad0.Controls.Add(Me.lblName0)
        Me.PanelLoad0.Controls.Add(Me.lblExp0)
        Me.PanelLoad0.Controls.Add(Me.LinkEdit0)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_3)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_4)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_2)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_1)
        Me.PanelLoad0.Controls.Add(Me.lblInp20_0)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_4)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_3)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_2)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_1)
        Me.PanelLoad0.Controls.Add(Me.lblInp10_0)
        Me.PanelLoad0.Controls.Add(Me.picLoad0)
        Me.PanelLoad0.Location = New System.Drawing.Point(4, 4)
        Me.PanelLoad0.Name = "PanelLoad0"
        Me.PanelLoad0.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad0.TabIndex = 0
        '
        'LinkDelete0
        '
        Me.LinkDelete0.AutoSize = True
        Me.LinkDelete0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete0.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete0.Name = "LinkDelete0"
        Me.LinkDelete0.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete0.TabIndex = 2
        Me.LinkDelete0.TabStop = True
        Me.LinkDelete0.Tag = "0"
        Me.LinkDelete0.Text = "削除"
        '
        'lblLoad0
        '
        Me.lblLoad0.AutoSize = True
        Me.lblLoad0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad0.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad0.Name = "lblLoad0"
        Me.lblLoad0.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad0.TabIndex = 0
        Me.lblLoad0.Text = "荷重形1"
        '
        'lblBoth0
        '
        Me.lblBoth0.AutoSize = True
        Me.lblBoth0.BackColor = System.Drawing.Color.White
        Me.lblBoth0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth0.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth0.Name = "lblBoth0"
        Me.lblBoth0.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth0.TabIndex = 23
        Me.lblBoth0.Text = "片側"
        '
        'lblName0
        '
        Me.lblName0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName0.Location = New System.Drawing.Point(48, 130)
        Me.lblName0.Name = "lblName0"
        Me.lblName0.Size = New System.Drawing.Size(128, 16)
        Me.lblName0.TabIndex = 22
        Me.lblName0.Text = "0"
        '
        'lblExp0
        '
        Me.lblExp0.AutoSize = True
        Me.lblExp0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp0.Location = New System.Drawing.Point(8, 130)
        Me.lblExp0.Name = "lblExp0"
        Me.lblExp0.Size = New System.Drawing.Size(40, 13)
        Me.lblExp0.TabIndex = 21
        Me.lblExp0.Text = "説明 ："
        '
        'LinkEdit0
        '
        Me.LinkEdit0.AutoSize = True
        Me.LinkEdit0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit0.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit0.Name = "LinkEdit0"
        Me.LinkEdit0.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit0.TabIndex = 1
        Me.LinkEdit0.TabStop = True
        Me.LinkEdit0.Tag = "0"
        Me.LinkEdit0.Text = "編集"
        '
        'lblInp20_3
        '
        Me.lblInp20_3.AutoSize = True
        Me.lblInp20_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp20_3.Name = "lblInp20_3"
        Me.lblInp20_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_3.TabIndex = 19
        Me.lblInp20_3.Text = "3"
        '
        'lblInp20_4
        '
        Me.lblInp20_4.AutoSize = True
        Me.lblInp20_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp20_4.Name = "lblInp20_4"
        Me.lblInp20_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_4.TabIndex = 19
        Me.lblInp20_4.Text = "4"
        '
        'lblInp20_2
        '
        Me.lblInp20_2.AutoSize = True
        Me.lblInp20_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp20_2.Name = "lblInp20_2"
        Me.lblInp20_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_2.TabIndex = 19
        Me.lblInp20_2.Text = "2"
        '
        'lblInp20_1
        '
        Me.lblInp20_1.AutoSize = True
        Me.lblInp20_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp20_1.Name = "lblInp20_1"
        Me.lblInp20_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_1.TabIndex = 19
        Me.lblInp20_1.Text = "1"
        '
        'lblInp20_0
        '
        Me.lblInp20_0.AutoSize = True
        Me.lblInp20_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp20_0.Name = "lblInp20_0"
        Me.lblInp20_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp20_0.TabIndex = 19
        Me.lblInp20_0.Text = "0"
        '
        'lblInp10_4
        '
        Me.lblInp10_4.AutoSize = True
        Me.lblInp10_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp10_4.Name = "lblInp10_4"
        Me.lblInp10_4.Size = New System.Drawing.Size(23, 14)
        Me.lblInp10_4.TabIndex = 18
        Me.lblInp10_4.Text = "14"
        '
        'lblInp10_3
        '
        Me.lblInp10_3.AutoSize = True
        Me.lblInp10_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp10_3.Name = "lblInp10_3"
        Me.lblInp10_3.Size = New System.Drawing.Size(23, 14)
        Me.lblInp10_3.TabIndex = 17
        Me.lblInp10_3.Text = "13"
        '
        'lblInp10_2
        '
        Me.lblInp10_2.AutoSize = True
        Me.lblInp10_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp10_2.Name = "lblInp10_2"
        Me.lblInp10_2.Size = New System.Drawing.Size(23, 14)
        Me.lblInp10_2.TabIndex = 16
        Me.lblInp10_2.Text = "12"
        '
        'lblInp10_1
        '
        Me.lblInp10_1.AutoSize = True
        Me.lblInp10_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp10_1.Name = "lblInp10_1"
        Me.lblInp10_1.Size = New System.Drawing.Size(23, 14)
        Me.lblInp10_1.TabIndex = 15
        Me.lblInp10_1.Text = "11"
        '
        'lblInp10_0
        '
        Me.lblInp10_0.AutoSize = True
        Me.lblInp10_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp10_0.Name = "lblInp10_0"
        Me.lblInp10_0.Size = New System.Drawing.Size(23, 14)
        Me.lblInp10_0.TabIndex = 14
        Me.lblInp10_0.Text = "10"
        '
        'picLoad0
        '
        Me.picLoad0.Location = New System.Drawing.Point(4, 24)
        Me.picLoad0.Name = "picLoad0"
        Me.picLoad0.Size = New System.Drawing.Size(100, 100)
        Me.picLoad0.TabIndex = 0
        Me.picLoad0.TabStop = False
        '
        'LinkAllMemb
        '
        Me.LinkAllMemb.AutoSize = True
        Me.LinkAllMemb.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAllMemb.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAllMemb.Location = New System.Drawing.Point(24, 508)
        Me.LinkAllMemb.Name = "LinkAllMemb"
        Me.LinkAllMemb.Size = New System.Drawing.Size(157, 12)
        Me.LinkAllMemb.TabIndex = 22
        Me.LinkAllMemb.TabStop = True
        Me.LinkAllMemb.Text = "全形鋼の計算結果の一覧表示"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 552)
        Me.Controls.Add(Me.LinkAllMemb)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.Label13)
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
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.PanelLoad2.ResumeLayout(False)
        Me.PanelLoad2.PerformLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad1.ResumeLayout(False)
        Me.PanelLoad1.PerformLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad0.ResumeLayout(False)
        Me.PanelLoad0.PerformLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
