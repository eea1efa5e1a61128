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
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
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
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.PanelLoad3 = New System.Windows.Forms.Panel
        Me.lblLoad3 = New System.Windows.Forms.Label
        Me.LinkDelete3 = New System.Windows.Forms.LinkLabel
        Me.lblBoth3 = New System.Windows.Forms.Label
        Me.lblName3 = New System.Windows.Forms.Label
        Me.lblExp3 = New System.Windows.Forms.Label
        Me.LinkEdit3 = New System.Windows.Forms.LinkLabel
        Me.lblInp23_3 = New System.Windows.Forms.Label
        Me.lblInp23_4 = New System.Windows.Forms.Label
        Me.lblInp23_2 = New System.Windows.Forms.Label
        Me.lblInp23_1 = New System.Windows.Forms.Label
        Me.lblInp23_0 = New System.Windows.Forms.Label
        Me.lblInp13_4 = New System.Windows.Forms.Label
        Me.lblInp13_3 = New System.Windows.Forms.Label
        Me.lblInp13_2 = New System.Windows.Forms.Label
        Me.lblInp13_1 = New System.Windows.Forms.Label
        Me.lblInp13_0 = New System.Windows.Forms.Label
        Me.picLoad3 = New System.Windows.Forms.PictureBox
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkZakutsu2 = New System.Windows.Forms.CheckBox
        Me.chkZakutsu1 = New System.Windows.Forms.CheckBox
        Me.chkMasatsu = New System.Windows.Forms.CheckBox
        Me.chkJiju = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radLoad11 = New System.Windows.Forms.RadioButton
        Me.radLoad10 = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radSup2 = New System.Windows.Forms.RadioButton
        Me.radSup1 = New System.Windows.Forms.RadioButton
        Me.radSup0 = New System.Windows.Forms.RadioButton
        Me.cboSteelMat = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboBoltMat = New System.Windows.Forms.ComboBox
        Me.cboBolt = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDati30 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblSection = New System.Windows.Forms.Label
        Me.cboMemb = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.txtDatf33 = New System.Windows.Forms.TextBox
        Me.txtDatf32 = New System.Windows.Forms.TextBox
        Me.txtDatf31 = New System.Windows.Forms.TextBox
        Me.LabelL = New System.Windows.Forms.Label
        Me.txtDatf30 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.LabelLb = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.radM1 = New System.Windows.Forms.RadioButton
        Me.radM0 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.chkFb = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radLoad21 = New System.Windows.Forms.RadioButton
        Me.radLoad20 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.LinkAllMemb = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.PanelLoad0.SuspendLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.PanelLoad3.SuspendLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad2.SuspendLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad1.SuspendLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.btnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Image)
        Me.btnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(24, 24)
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
        Me.lblWarning.Location = New System.Drawing.Point(56, 520)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(348, 20)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 356)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 12)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "計算結果"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.Label33)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label14)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label11)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label7)
        Me.PanelResult.Controls.Add(Me.Label2)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label9)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Location = New System.Drawing.Point(8, 376)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(400, 136)
        Me.PanelResult.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(242, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(11, 12)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "="
        '
        'lblResf15
        '
        Me.lblResf15.AutoSize = True
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(256, 46)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(21, 14)
        Me.lblResf15.TabIndex = 77
        Me.lblResf15.Text = "15"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(284, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(12, 14)
        Me.Label42.TabIndex = 76
        Me.Label42.Text = ")"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(214, 46)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 14)
        Me.Label33.TabIndex = 75
        Me.Label33.Text = "( fb"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(344, 24)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(80, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(164, 24)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 12)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "短期"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "長期"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(300, 72)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 14)
        Me.Label37.TabIndex = 73
        Me.Label37.Text = "δ"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(300, 28)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(14, 14)
        Me.Label56.TabIndex = 73
        Me.Label56.Text = "δ"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(300, 92)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 14)
        Me.Label35.TabIndex = 73
        Me.Label35.Text = "δ / L"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(300, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 14)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "δ / L"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(132, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "検定比"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(300, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "変位量"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(132, 92)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 72
        Me.Label31.Text = "弱軸"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(132, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 72
        Me.Label23.Text = "弱軸"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(44, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "弱軸"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(44, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "弱軸"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(216, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "合計"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(216, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 72
        Me.Label26.Text = "合計"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(8, 116)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 12)
        Me.Label39.TabIndex = 72
        Me.Label39.Text = "強軸方向のボルトの検定比"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(132, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "強軸"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(44, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "強軸"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(132, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "強軸"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(44, 28)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "強軸"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(316, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 12)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "mm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(48, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 14)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "M"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(316, 28)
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
        Me.Label29.Location = New System.Drawing.Point(68, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 12)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "kN.m"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(164, 88)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 19
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(164, 68)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 16)
        Me.lblResf9.TabIndex = 19
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(80, 92)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 19
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(80, 72)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 19
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(344, 44)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(248, 24)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(164, 44)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(80, 44)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(164, 112)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 13
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(344, 88)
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
        Me.lblResf12.Location = New System.Drawing.Point(344, 68)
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
        Me.lblResf11.Location = New System.Drawing.Point(248, 68)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 13
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.PanelLoad0.TabIndex = 7
        '
        'LinkDelete0
        '
        Me.LinkDelete0.AutoSize = True
        Me.LinkDelete0.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete0.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete0.Location = New System.Drawing.Point(132, 4)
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
        Me.lblLoad0.Size = New System.Drawing.Size(69, 13)
        Me.lblLoad0.TabIndex = 0
        Me.lblLoad0.Text = "強軸方向 1"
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
        Me.LinkEdit0.Location = New System.Drawing.Point(88, 4)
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
        Me.lblInp10_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp10_4.Name = "lblInp10_4"
        Me.lblInp10_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_4.TabIndex = 18
        Me.lblInp10_4.Text = "14"
        '
        'lblInp10_3
        '
        Me.lblInp10_3.AutoSize = True
        Me.lblInp10_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp10_3.Name = "lblInp10_3"
        Me.lblInp10_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_3.TabIndex = 17
        Me.lblInp10_3.Text = "13"
        '
        'lblInp10_2
        '
        Me.lblInp10_2.AutoSize = True
        Me.lblInp10_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp10_2.Name = "lblInp10_2"
        Me.lblInp10_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_2.TabIndex = 16
        Me.lblInp10_2.Text = "12"
        '
        'lblInp10_1
        '
        Me.lblInp10_1.AutoSize = True
        Me.lblInp10_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp10_1.Name = "lblInp10_1"
        Me.lblInp10_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp10_1.TabIndex = 15
        Me.lblInp10_1.Text = "11"
        '
        'lblInp10_0
        '
        Me.lblInp10_0.AutoSize = True
        Me.lblInp10_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp10_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp10_0.Name = "lblInp10_0"
        Me.lblInp10_0.Size = New System.Drawing.Size(21, 13)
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
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PanelLoad3)
        Me.Panel6.Controls.Add(Me.PanelLoad2)
        Me.Panel6.Controls.Add(Me.PanelLoad1)
        Me.Panel6.Controls.Add(Me.PanelLoad0)
        Me.Panel6.Location = New System.Drawing.Point(8, 84)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(396, 264)
        Me.Panel6.TabIndex = 3
        '
        'PanelLoad3
        '
        Me.PanelLoad3.Controls.Add(Me.lblLoad3)
        Me.PanelLoad3.Controls.Add(Me.LinkDelete3)
        Me.PanelLoad3.Controls.Add(Me.lblBoth3)
        Me.PanelLoad3.Controls.Add(Me.lblName3)
        Me.PanelLoad3.Controls.Add(Me.lblExp3)
        Me.PanelLoad3.Controls.Add(Me.LinkEdit3)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_3)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_4)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_2)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_1)
        Me.PanelLoad3.Controls.Add(Me.lblInp23_0)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_4)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_3)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_2)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_1)
        Me.PanelLoad3.Controls.Add(Me.lblInp13_0)
        Me.PanelLoad3.Controls.Add(Me.picLoad3)
        Me.PanelLoad3.Location = New System.Drawing.Point(192, 160)
        Me.PanelLoad3.Name = "PanelLoad3"
        Me.PanelLoad3.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad3.TabIndex = 47
        '
        'lblLoad3
        '
        Me.lblLoad3.AutoSize = True
        Me.lblLoad3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad3.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad3.Name = "lblLoad3"
        Me.lblLoad3.Size = New System.Drawing.Size(69, 13)
        Me.lblLoad3.TabIndex = 27
        Me.lblLoad3.Text = "弱軸方向 2"
        '
        'LinkDelete3
        '
        Me.LinkDelete3.AutoSize = True
        Me.LinkDelete3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete3.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete3.Location = New System.Drawing.Point(132, 4)
        Me.LinkDelete3.Name = "LinkDelete3"
        Me.LinkDelete3.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete3.TabIndex = 26
        Me.LinkDelete3.TabStop = True
        Me.LinkDelete3.Tag = "3"
        Me.LinkDelete3.Text = "削除"
        '
        'lblBoth3
        '
        Me.lblBoth3.AutoSize = True
        Me.lblBoth3.BackColor = System.Drawing.Color.White
        Me.lblBoth3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth3.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth3.Name = "lblBoth3"
        Me.lblBoth3.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth3.TabIndex = 23
        Me.lblBoth3.Text = "片側"
        '
        'lblName3
        '
        Me.lblName3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName3.Location = New System.Drawing.Point(48, 130)
        Me.lblName3.Name = "lblName3"
        Me.lblName3.Size = New System.Drawing.Size(128, 16)
        Me.lblName3.TabIndex = 22
        Me.lblName3.Text = "0"
        '
        'lblExp3
        '
        Me.lblExp3.AutoSize = True
        Me.lblExp3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp3.Location = New System.Drawing.Point(8, 130)
        Me.lblExp3.Name = "lblExp3"
        Me.lblExp3.Size = New System.Drawing.Size(40, 13)
        Me.lblExp3.TabIndex = 21
        Me.lblExp3.Text = "説明 ："
        '
        'LinkEdit3
        '
        Me.LinkEdit3.AutoSize = True
        Me.LinkEdit3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit3.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit3.Location = New System.Drawing.Point(88, 4)
        Me.LinkEdit3.Name = "LinkEdit3"
        Me.LinkEdit3.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit3.TabIndex = 20
        Me.LinkEdit3.TabStop = True
        Me.LinkEdit3.Tag = "3"
        Me.LinkEdit3.Text = "編集"
        '
        'lblInp23_3
        '
        Me.lblInp23_3.AutoSize = True
        Me.lblInp23_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp23_3.Name = "lblInp23_3"
        Me.lblInp23_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_3.TabIndex = 19
        Me.lblInp23_3.Text = "3"
        '
        'lblInp23_4
        '
        Me.lblInp23_4.AutoSize = True
        Me.lblInp23_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp23_4.Name = "lblInp23_4"
        Me.lblInp23_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_4.TabIndex = 19
        Me.lblInp23_4.Text = "4"
        '
        'lblInp23_2
        '
        Me.lblInp23_2.AutoSize = True
        Me.lblInp23_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp23_2.Name = "lblInp23_2"
        Me.lblInp23_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_2.TabIndex = 19
        Me.lblInp23_2.Text = "2"
        '
        'lblInp23_1
        '
        Me.lblInp23_1.AutoSize = True
        Me.lblInp23_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp23_1.Name = "lblInp23_1"
        Me.lblInp23_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_1.TabIndex = 19
        Me.lblInp23_1.Text = "1"
        '
        'lblInp23_0
        '
        Me.lblInp23_0.AutoSize = True
        Me.lblInp23_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp23_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp23_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp23_0.Name = "lblInp23_0"
        Me.lblInp23_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp23_0.TabIndex = 19
        Me.lblInp23_0.Text = "0"
        '
        'lblInp13_4
        '
        Me.lblInp13_4.AutoSize = True
        Me.lblInp13_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp13_4.Name = "lblInp13_4"
        Me.lblInp13_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_4.TabIndex = 18
        Me.lblInp13_4.Text = "14"
        '
        'lblInp13_3
        '
        Me.lblInp13_3.AutoSize = True
        Me.lblInp13_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp13_3.Name = "lblInp13_3"
        Me.lblInp13_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_3.TabIndex = 17
        Me.lblInp13_3.Text = "13"
        '
        'lblInp13_2
        '
        Me.lblInp13_2.AutoSize = True
        Me.lblInp13_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp13_2.Name = "lblInp13_2"
        Me.lblInp13_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_2.TabIndex = 16
        Me.lblInp13_2.Text = "12"
        '
        'lblInp13_1
        '
        Me.lblInp13_1.AutoSize = True
        Me.lblInp13_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp13_1.Name = "lblInp13_1"
        Me.lblInp13_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_1.TabIndex = 15
        Me.lblInp13_1.Text = "11"
        '
        'lblInp13_0
        '
        Me.lblInp13_0.AutoSize = True
        Me.lblInp13_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp13_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp13_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp13_0.Name = "lblInp13_0"
        Me.lblInp13_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp13_0.TabIndex = 14
        Me.lblInp13_0.Text = "10"
        '
        'picLoad3
        '
        Me.picLoad3.Location = New System.Drawing.Point(4, 24)
        Me.picLoad3.Name = "picLoad3"
        Me.picLoad3.Size = New System.Drawing.Size(100, 100)
        Me.picLoad3.TabIndex = 0
        Me.picLoad3.TabStop = False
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
        Me.PanelLoad2.Location = New System.Drawing.Point(192, 4)
        Me.PanelLoad2.Name = "PanelLoad2"
        Me.PanelLoad2.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad2.TabIndex = 0
        '
        'lblLoad2
        '
        Me.lblLoad2.AutoSize = True
        Me.lblLoad2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad2.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad2.Name = "lblLoad2"
        Me.lblLoad2.Size = New System.Drawing.Size(69, 13)
        Me.lblLoad2.TabIndex = 0
        Me.lblLoad2.Text = "弱軸方向 1"
        '
        'LinkDelete2
        '
        Me.LinkDelete2.AutoSize = True
        Me.LinkDelete2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete2.Location = New System.Drawing.Point(132, 4)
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
        Me.LinkEdit2.Location = New System.Drawing.Point(88, 4)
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
        Me.lblInp12_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp12_4.Name = "lblInp12_4"
        Me.lblInp12_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_4.TabIndex = 10
        Me.lblInp12_4.Text = "14"
        '
        'lblInp12_3
        '
        Me.lblInp12_3.AutoSize = True
        Me.lblInp12_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp12_3.Name = "lblInp12_3"
        Me.lblInp12_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_3.TabIndex = 10
        Me.lblInp12_3.Text = "13"
        '
        'lblInp12_2
        '
        Me.lblInp12_2.AutoSize = True
        Me.lblInp12_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp12_2.Name = "lblInp12_2"
        Me.lblInp12_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_2.TabIndex = 7
        Me.lblInp12_2.Text = "12"
        '
        'lblInp12_1
        '
        Me.lblInp12_1.AutoSize = True
        Me.lblInp12_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp12_1.Name = "lblInp12_1"
        Me.lblInp12_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_1.TabIndex = 5
        Me.lblInp12_1.Text = "11"
        '
        'lblInp12_0
        '
        Me.lblInp12_0.AutoSize = True
        Me.lblInp12_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp12_0.Name = "lblInp12_0"
        Me.lblInp12_0.Size = New System.Drawing.Size(21, 13)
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
        Me.PanelLoad1.AutoSize = True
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
        Me.PanelLoad1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelLoad1.Location = New System.Drawing.Point(4, 160)
        Me.PanelLoad1.Name = "PanelLoad1"
        Me.PanelLoad1.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad1.TabIndex = 44
        '
        'LinkDelete1
        '
        Me.LinkDelete1.AutoSize = True
        Me.LinkDelete1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete1.Location = New System.Drawing.Point(132, 4)
        Me.LinkDelete1.Name = "LinkDelete1"
        Me.LinkDelete1.Size = New System.Drawing.Size(33, 13)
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
        Me.lblLoad1.Size = New System.Drawing.Size(69, 13)
        Me.lblLoad1.TabIndex = 0
        Me.lblLoad1.Text = "強軸方向 2"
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
        Me.LinkEdit1.Location = New System.Drawing.Point(88, 4)
        Me.LinkEdit1.Name = "LinkEdit1"
        Me.LinkEdit1.Size = New System.Drawing.Size(33, 13)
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
        Me.lblInp11_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp11_4.Name = "lblInp11_4"
        Me.lblInp11_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_4.TabIndex = 18
        Me.lblInp11_4.Text = "14"
        '
        'lblInp11_3
        '
        Me.lblInp11_3.AutoSize = True
        Me.lblInp11_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp11_3.Name = "lblInp11_3"
        Me.lblInp11_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_3.TabIndex = 17
        Me.lblInp11_3.Text = "13"
        '
        'lblInp11_2
        '
        Me.lblInp11_2.AutoSize = True
        Me.lblInp11_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp11_2.Name = "lblInp11_2"
        Me.lblInp11_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_2.TabIndex = 16
        Me.lblInp11_2.Text = "12"
        '
        'lblInp11_1
        '
        Me.lblInp11_1.AutoSize = True
        Me.lblInp11_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp11_1.Name = "lblInp11_1"
        Me.lblInp11_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp11_1.TabIndex = 15
        Me.lblInp11_1.Text = "11"
        '
        'lblInp11_0
        '
        Me.lblInp11_0.AutoSize = True
        Me.lblInp11_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp11_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp11_0.Name = "lblInp11_0"
        Me.lblInp11_0.Size = New System.Drawing.Size(21, 13)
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "荷重形の編集"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(104, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(214, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "単位  A, B, C, D ： m, P ： kN, w ： kN/m2"
        '
        'chkZakutsu2
        '
        Me.chkZakutsu2.AutoSize = True
        Me.chkZakutsu2.Location = New System.Drawing.Point(108, 360)
        Me.chkZakutsu2.Name = "chkZakutsu2"
        Me.chkZakutsu2.Size = New System.Drawing.Size(180, 16)
        Me.chkZakutsu2.TabIndex = 38
        Me.chkZakutsu2.Text = "断面検定位置に座屈止めがある"
        Me.chkZakutsu2.UseVisualStyleBackColor = True
        '
        'chkZakutsu1
        '
        Me.chkZakutsu1.AutoSize = True
        Me.chkZakutsu1.Location = New System.Drawing.Point(108, 336)
        Me.chkZakutsu1.Name = "chkZakutsu1"
        Me.chkZakutsu1.Size = New System.Drawing.Size(93, 16)
        Me.chkZakutsu1.TabIndex = 34
        Me.chkZakutsu1.Text = "横座屈を考慮"
        Me.chkZakutsu1.UseVisualStyleBackColor = True
        '
        'chkMasatsu
        '
        Me.chkMasatsu.AutoSize = True
        Me.chkMasatsu.Location = New System.Drawing.Point(204, 170)
        Me.chkMasatsu.Name = "chkMasatsu"
        Me.chkMasatsu.Size = New System.Drawing.Size(72, 16)
        Me.chkMasatsu.TabIndex = 24
        Me.chkMasatsu.Text = "二面摩擦"
        Me.chkMasatsu.UseVisualStyleBackColor = True
        '
        'chkJiju
        '
        Me.chkJiju.AutoSize = True
        Me.chkJiju.Location = New System.Drawing.Point(12, 308)
        Me.chkJiju.Name = "chkJiju"
        Me.chkJiju.Size = New System.Drawing.Size(136, 16)
        Me.chkJiju.TabIndex = 32
        Me.chkJiju.Text = "梁自重を自動計算する"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radLoad11)
        Me.Panel3.Controls.Add(Me.radLoad10)
        Me.Panel3.Location = New System.Drawing.Point(108, 220)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(148, 24)
        Me.Panel3.TabIndex = 27
        '
        'radLoad11
        '
        Me.radLoad11.AutoSize = True
        Me.radLoad11.Checked = True
        Me.radLoad11.Location = New System.Drawing.Point(72, 4)
        Me.radLoad11.Name = "radLoad11"
        Me.radLoad11.Size = New System.Drawing.Size(59, 16)
        Me.radLoad11.TabIndex = 1
        Me.radLoad11.TabStop = True
        Me.radLoad11.Text = "風圧力"
        Me.radLoad11.UseVisualStyleBackColor = True
        '
        'radLoad10
        '
        Me.radLoad10.AutoSize = True
        Me.radLoad10.Location = New System.Drawing.Point(4, 4)
        Me.radLoad10.Name = "radLoad10"
        Me.radLoad10.Size = New System.Drawing.Size(47, 16)
        Me.radLoad10.TabIndex = 0
        Me.radLoad10.Text = "常時"
        Me.radLoad10.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 416)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "鋼材"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radSup2)
        Me.Panel2.Controls.Add(Me.radSup1)
        Me.Panel2.Controls.Add(Me.radSup0)
        Me.Panel2.Location = New System.Drawing.Point(120, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 24)
        Me.Panel2.TabIndex = 6
        '
        'radSup2
        '
        Me.radSup2.AutoSize = True
        Me.radSup2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSup2.Location = New System.Drawing.Point(116, 4)
        Me.radSup2.Name = "radSup2"
        Me.radSup2.Size = New System.Drawing.Size(55, 17)
        Me.radSup2.TabIndex = 2
        Me.radSup2.Text = "2箇所"
        Me.radSup2.UseVisualStyleBackColor = True
        '
        'radSup1
        '
        Me.radSup1.AutoSize = True
        Me.radSup1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSup1.Location = New System.Drawing.Point(56, 4)
        Me.radSup1.Name = "radSup1"
        Me.radSup1.Size = New System.Drawing.Size(55, 17)
        Me.radSup1.TabIndex = 1
        Me.radSup1.Text = "1箇所"
        Me.radSup1.UseVisualStyleBackColor = True
        '
        'radSup0
        '
        Me.radSup0.AutoSize = True
        Me.radSup0.Checked = True
        Me.radSup0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSup0.Location = New System.Drawing.Point(8, 4)
        Me.radSup0.Name = "radSup0"
        Me.radSup0.Size = New System.Drawing.Size(44, 17)
        Me.radSup0.TabIndex = 0
        Me.radSup0.TabStop = True
        Me.radSup0.Text = "なし"
        Me.radSup0.UseVisualStyleBackColor = True
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat.Location = New System.Drawing.Point(40, 412)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(68, 22)
        Me.cboSteelMat.TabIndex = 41
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 337)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 12)
        Me.Label57.TabIndex = 33
        Me.Label57.Text = "許容曲げの計算"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 392)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 39
        Me.Label41.Text = "使用材料"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 200)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 12)
        Me.Label40.TabIndex = 25
        Me.Label40.Text = "荷重と応力の計算"
        '
        'cboBoltMat
        '
        Me.cboBoltMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoltMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoltMat.Items.AddRange(New Object() {"中ボルト", "高力ボルト F8T", "高力ボルト F10T", "高力ボルト F11T"})
        Me.cboBoltMat.Location = New System.Drawing.Point(152, 412)
        Me.cboBoltMat.Name = "cboBoltMat"
        Me.cboBoltMat.Size = New System.Drawing.Size(112, 22)
        Me.cboBoltMat.TabIndex = 43
        '
        'cboBolt
        '
        Me.cboBolt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt.Location = New System.Drawing.Point(132, 168)
        Me.cboBolt.Name = "cboBolt"
        Me.cboBolt.Size = New System.Drawing.Size(56, 22)
        Me.cboBolt.TabIndex = 23
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(116, 414)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 12)
        Me.Label34.TabIndex = 42
        Me.Label34.Text = "ボルト"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(116, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 12)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "-"
        '
        'txtDati30
        '
        Me.txtDati30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati30.Location = New System.Drawing.Point(72, 168)
        Me.txtDati30.Name = "txtDati30"
        Me.txtDati30.Size = New System.Drawing.Size(40, 22)
        Me.txtDati30.TabIndex = 21
        Me.txtDati30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 172)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "端部ボルト"
        '
        'lblSection
        '
        Me.lblSection.Location = New System.Drawing.Point(44, 148)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(232, 16)
        Me.lblSection.TabIndex = 19
        Me.lblSection.Text = "Section"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb.FormattingEnabled = True
        Me.cboMemb.Location = New System.Drawing.Point(120, 94)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(172, 22)
        Me.cboMemb.TabIndex = 9
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(88, 364)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 12)
        Me.Label62.TabIndex = 37
        Me.Label62.Text = "m"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(92, 41)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 12)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(274, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 12)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "mm"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 9)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(228, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(212, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "x"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 12)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "強軸方向の荷重"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(152, 126)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "x"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(92, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "x"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(40, 360)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 36
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf33
        '
        Me.txtDatf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf33.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf33.Location = New System.Drawing.Point(228, 122)
        Me.txtDatf33.Name = "txtDatf33"
        Me.txtDatf33.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf33.TabIndex = 17
        Me.txtDatf33.Text = "Datf33"
        Me.txtDatf33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf32
        '
        Me.txtDatf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf32.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf32.Location = New System.Drawing.Point(164, 122)
        Me.txtDatf32.Name = "txtDatf32"
        Me.txtDatf32.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf32.TabIndex = 15
        Me.txtDatf32.Text = "Datf32"
        Me.txtDatf32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf31
        '
        Me.txtDatf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf31.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf31.Location = New System.Drawing.Point(104, 122)
        Me.txtDatf31.Name = "txtDatf31"
        Me.txtDatf31.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf31.TabIndex = 13
        Me.txtDatf31.Text = "Datf31"
        Me.txtDatf31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(20, 41)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = "L"
        '
        'txtDatf30
        '
        Me.txtDatf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf30.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf30.Location = New System.Drawing.Point(44, 122)
        Me.txtDatf30.Name = "txtDatf30"
        Me.txtDatf30.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf30.TabIndex = 11
        Me.txtDatf30.Text = "Datf30"
        Me.txtDatf30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "断面"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(44, 37)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(107, 12)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "弱軸回りの中間支点"
        '
        'LabelLb
        '
        Me.LabelLb.AutoSize = True
        Me.LabelLb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLb.Location = New System.Drawing.Point(16, 364)
        Me.LabelLb.Name = "LabelLb"
        Me.LabelLb.Size = New System.Drawing.Size(17, 12)
        Me.LabelLb.TabIndex = 35
        Me.LabelLb.Text = "lb"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "部材"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "[", "C", "2[", "2C", "□", "○", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(44, 94)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(68, 20)
        Me.cboShape.TabIndex = 8
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.radM1)
        Me.Panel5.Controls.Add(Me.radM0)
        Me.Panel5.Location = New System.Drawing.Point(108, 276)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(164, 24)
        Me.Panel5.TabIndex = 31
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 12)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "単純梁の設計曲げ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.chkFb)
        Me.Panel7.Controls.Add(Me.chkZakutsu2)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.chkZakutsu1)
        Me.Panel7.Controls.Add(Me.txtTitle)
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.cboSteelMat)
        Me.Panel7.Controls.Add(Me.cboShape)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.Label41)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.cboBoltMat)
        Me.Panel7.Controls.Add(Me.LabelLb)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.chkJiju)
        Me.Panel7.Controls.Add(Me.chkMasatsu)
        Me.Panel7.Controls.Add(Me.txtDatf10)
        Me.Panel7.Controls.Add(Me.Panel4)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.txtDatf30)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Controls.Add(Me.LabelL)
        Me.Panel7.Controls.Add(Me.txtDatf31)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.txtDatf32)
        Me.Panel7.Controls.Add(Me.txtDatf33)
        Me.Panel7.Controls.Add(Me.txtDatf11)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.cboBolt)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Label59)
        Me.Panel7.Controls.Add(Me.txtDati30)
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.cboMemb)
        Me.Panel7.Controls.Add(Me.lblSection)
        Me.Panel7.Location = New System.Drawing.Point(412, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(312, 448)
        Me.Panel7.TabIndex = 0
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Location = New System.Drawing.Point(212, 336)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(94, 16)
        Me.chkFb.TabIndex = 35
        Me.chkFb.Text = "旧規準で計算"
        Me.chkFb.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.radLoad21)
        Me.Panel4.Controls.Add(Me.radLoad20)
        Me.Panel4.Location = New System.Drawing.Point(108, 248)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(148, 24)
        Me.Panel4.TabIndex = 29
        '
        'radLoad21
        '
        Me.radLoad21.AutoSize = True
        Me.radLoad21.Location = New System.Drawing.Point(72, 4)
        Me.radLoad21.Name = "radLoad21"
        Me.radLoad21.Size = New System.Drawing.Size(59, 16)
        Me.radLoad21.TabIndex = 1
        Me.radLoad21.Text = "風圧力"
        Me.radLoad21.UseVisualStyleBackColor = True
        '
        'radLoad20
        '
        Me.radLoad20.AutoSize = True
        Me.radLoad20.Checked = True
        Me.radLoad20.Location = New System.Drawing.Point(4, 4)
        Me.radLoad20.Name = "radLoad20"
        Me.radLoad20.Size = New System.Drawing.Size(47, 16)
        Me.radLoad20.TabIndex = 0
        Me.radLoad20.TabStop = True
        Me.radLoad20.Text = "常時"
        Me.radLoad20.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "弱軸方向の荷重"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 520)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 14)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "情報"
        '
        'LinkAllMemb
        '
        Me.LinkAllMemb.AutoSize = True
        Me.LinkAllMemb.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAllMemb.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAllMemb.Location = New System.Drawing.Point(16, 544)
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
        Me.ClientSize = New System.Drawing.Size(732, 563)
        Me.Controls.Add(Me.LinkAllMemb)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label30)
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
        Me.PanelLoad0.ResumeLayout(False)
        Me.PanelLoad0.PerformLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.PanelLoad3.ResumeLayout(False)
        Me.PanelLoad3.PerformLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad2.ResumeLayout(False)
        Me.PanelLoad2.PerformLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad1.ResumeLayout(False)
        Me.PanelLoad1.PerformLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
