Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です (入力 2 ページと結果 2 パネル)。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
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
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label104 = New System.Windows.Forms.Label
        Me.PanelResult1 = New System.Windows.Forms.Panel
        Me.Label103 = New System.Windows.Forms.Label
        Me.PanelResult2 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageInp1 = New System.Windows.Forms.TabPage
        Me.TabPageInp2 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelL = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabelH = New System.Windows.Forms.Label
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.LabelHC1 = New System.Windows.Forms.Label
        Me.LabelBC1 = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.LabelDC1 = New System.Windows.Forms.Label
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.LabelHOOP1 = New System.Windows.Forms.Label
        Me.cboBar22 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.LabelSizeC1 = New System.Windows.Forms.Label
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.LabelX01 = New System.Windows.Forms.Label
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.LabelX02 = New System.Windows.Forms.Label
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.LabelX03 = New System.Windows.Forms.Label
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.LabelMM0 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDatf28 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelHC2 = New System.Windows.Forms.Label
        Me.chkSameCol = New System.Windows.Forms.CheckBox
        Me.LabelBC2 = New System.Windows.Forms.Label
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.LabelDC2 = New System.Windows.Forms.Label
        Me.txtDatf19 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.LabelHOOP2 = New System.Windows.Forms.Label
        Me.cboBar23 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.LabelSizeC2 = New System.Windows.Forms.Label
        Me.txtDatf24 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtDatf25 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDatf26 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDatf27 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDatf29 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.LabelQE = New System.Windows.Forms.Label
        Me.txtDatf110 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDatf111 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.cboMethod = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.chkCon = New System.Windows.Forms.CheckBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtDatf112 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtDatf113 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.LabelOpL = New System.Windows.Forms.Label
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.LabelOpH = New System.Windows.Forms.Label
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.chkR3 = New System.Windows.Forms.CheckBox
        Me.LabelR31 = New System.Windows.Forms.Label
        Me.txtDatf114 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelR32 = New System.Windows.Forms.Label
        Me.txtDatf115 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.LabelR33 = New System.Windows.Forms.Label
        Me.txtDatf116 = New System.Windows.Forms.TextBox
        Me.chkOpen = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboBar20 = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboBar21 = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboBar24 = New System.Windows.Forms.ComboBox
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.PanelResult2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        Me.TabPageInp2.SuspendLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Text = "開く(&O)..."
        '
        'mnuName
        '
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Text = "上書き保存(&S)"
        '
        'mnuNameOld
        '
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'mnuPrnStyle
        '
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Text = "印刷(&P)..."
        '
        'mnuPreview
        '
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        '
        'mnuPrintData
        '
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "終了(&X)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mnuBeforeData
        '
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        '
        'mnuNextData
        '
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        '
        'mnuNewData
        '
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'mnuDuplicate
        '
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        '
        'mnuCopyData
        '
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        '
        'mnuDeleteData
        '
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        '
        'mnuSortData
        '
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Text = "実行(&R)"
        '
        'mnuCalc
        '
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Text = "計算(&C)"
        '
        'mnuPutData
        '
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Text = "確定(&P)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'btnOpen
        '
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "開く"
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "保存"
        '
        'btnPrint
        '
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Text = "印刷"
        '
        'btnPreview
        '
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Text = "プレビュー"
        '
        'btnDuplicate
        '
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Text = "複写"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'lblThisData
        '
        Me.lblThisData.Name = "lblThisData"
        Me.lblThisData.Text = "このデータ"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(150, 25)
        Me.cboTitle.ToolTipText = "現在表示しているデータ"
        '
        'lblDataNum
        '
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.Text = "1 / 0"
        '
        'btnBefore
        '
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Text = "前"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "次"
        '
        'btnNewData
        '
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Text = "新規"
        '
        'btnPutData
        '
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Text = "確定"
        '
        'btnCalc
        '
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Text = "計算"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(20, 58)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "耐震壁の検定"
        '
        'PanelResult1
        '
        Me.PanelResult1.Controls.Add(Me.Label35)
        Me.PanelResult1.Controls.Add(Me.lblResf0)
        Me.PanelResult1.Controls.Add(Me.Label38)
        Me.PanelResult1.Controls.Add(Me.Label39)
        Me.PanelResult1.Controls.Add(Me.lblResf1)
        Me.PanelResult1.Controls.Add(Me.Label41)
        Me.PanelResult1.Controls.Add(Me.Label42)
        Me.PanelResult1.Controls.Add(Me.lblResf2)
        Me.PanelResult1.Controls.Add(Me.Label43)
        Me.PanelResult1.Controls.Add(Me.Label44)
        Me.PanelResult1.Controls.Add(Me.lblResf3)
        Me.PanelResult1.Controls.Add(Me.Label45)
        Me.PanelResult1.Controls.Add(Me.Label46)
        Me.PanelResult1.Controls.Add(Me.lblResf5)
        Me.PanelResult1.Controls.Add(Me.Label47)
        Me.PanelResult1.Controls.Add(Me.lblResf4)
        Me.PanelResult1.Controls.Add(Me.Label48)
        Me.PanelResult1.Controls.Add(Me.Label49)
        Me.PanelResult1.Controls.Add(Me.lblResf6)
        Me.PanelResult1.Controls.Add(Me.Label50)
        Me.PanelResult1.Controls.Add(Me.Label51)
        Me.PanelResult1.Controls.Add(Me.lblResf7)
        Me.PanelResult1.Controls.Add(Me.Label52)
        Me.PanelResult1.Controls.Add(Me.Label53)
        Me.PanelResult1.Controls.Add(Me.lblResf8)
        Me.PanelResult1.Controls.Add(Me.Label54)
        Me.PanelResult1.Controls.Add(Me.lblResf9)
        Me.PanelResult1.Controls.Add(Me.Label56)
        Me.PanelResult1.Controls.Add(Me.Label57)
        Me.PanelResult1.Controls.Add(Me.lblResf10)
        Me.PanelResult1.Controls.Add(Me.Label58)
        Me.PanelResult1.Controls.Add(Me.Label59)
        Me.PanelResult1.Controls.Add(Me.Label60)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.Label61)
        Me.PanelResult1.Controls.Add(Me.lblResf13)
        Me.PanelResult1.Controls.Add(Me.Label62)
        Me.PanelResult1.Controls.Add(Me.lblResf14)
        Me.PanelResult1.Controls.Add(Me.Label63)
        Me.PanelResult1.Controls.Add(Me.lblResf11)
        Me.PanelResult1.Controls.Add(Me.Label64)
        Me.PanelResult1.Controls.Add(Me.lblResf15)
        Me.PanelResult1.Controls.Add(Me.lblResf16)
        Me.PanelResult1.Controls.Add(Me.Label65)
        Me.PanelResult1.Location = New System.Drawing.Point(12, 76)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(280, 236)
        Me.PanelResult1.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "壁の長さ l"
        '
        'lblResf0
        '
        Me.lblResf0.Location = New System.Drawing.Point(72, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 14)
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(122, 8)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "mm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(152, 8)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "le"
        '
        'lblResf1
        '
        Me.lblResf1.Location = New System.Drawing.Point(168, 8)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 14)
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(218, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "mm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 30)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "壁筋比 wp"
        '
        'lblResf2
        '
        Me.lblResf2.Location = New System.Drawing.Point(72, 30)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(96, 14)
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(170, 30)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "%"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 52)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "wQa1"
        '
        'lblResf3
        '
        Me.lblResf3.Location = New System.Drawing.Point(72, 52)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 14)
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(122, 52)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "kN"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(152, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "β"
        '
        'lblResf5
        '
        Me.lblResf5.Location = New System.Drawing.Point(168, 52)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 14)
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "wQa2"
        '
        'lblResf4
        '
        Me.lblResf4.Location = New System.Drawing.Point(72, 74)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 14)
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(122, 74)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "kN"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 96)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "wQ"
        '
        'lblResf6
        '
        Me.lblResf6.Location = New System.Drawing.Point(72, 96)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 14)
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(122, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "kN"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(152, 96)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "wsQa"
        '
        'lblResf7
        '
        Me.lblResf7.Location = New System.Drawing.Point(184, 96)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 14)
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(230, 96)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "kN"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(20, 118)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "ΣcQ"
        '
        'lblResf8
        '
        Me.lblResf8.Location = New System.Drawing.Point(72, 118)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 14)
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(124, 118)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "+"
        '
        'lblResf9
        '
        Me.lblResf9.Location = New System.Drawing.Point(136, 118)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 14)
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(184, 118)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "kN"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 140)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "→ wQa"
        '
        'lblResf10
        '
        Me.lblResf10.Location = New System.Drawing.Point(72, 140)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 14)
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(122, 140)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "kN"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 166)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "開口低減率"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(72, 166)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "r1"
        '
        'lblResf12
        '
        Me.lblResf12.Location = New System.Drawing.Point(88, 166)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(36, 14)
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(128, 166)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "r2"
        '
        'lblResf13
        '
        Me.lblResf13.Location = New System.Drawing.Point(144, 166)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(36, 14)
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(184, 166)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "r3"
        '
        'lblResf14
        '
        Me.lblResf14.Location = New System.Drawing.Point(200, 166)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(36, 14)
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(72, 188)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "→ r"
        '
        'lblResf11
        '
        Me.lblResf11.Location = New System.Drawing.Point(88, 188)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(36, 14)
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 214)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "r・wQa"
        '
        'lblResf15
        '
        Me.lblResf15.Location = New System.Drawing.Point(60, 214)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 14)
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.Location = New System.Drawing.Point(108, 214)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(72, 14)
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(184, 214)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "kN ( Qd )"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(20, 320)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "開口補強の検定"
        '
        'PanelResult2
        '
        Me.PanelResult2.Controls.Add(Me.Label75)
        Me.PanelResult2.Controls.Add(Me.Label55)
        Me.PanelResult2.Controls.Add(Me.Label66)
        Me.PanelResult2.Controls.Add(Me.Label67)
        Me.PanelResult2.Controls.Add(Me.lblResf17)
        Me.PanelResult2.Controls.Add(Me.lblResf18)
        Me.PanelResult2.Controls.Add(Me.Label69)
        Me.PanelResult2.Controls.Add(Me.Label70)
        Me.PanelResult2.Controls.Add(Me.lblResf19)
        Me.PanelResult2.Controls.Add(Me.lblResf20)
        Me.PanelResult2.Controls.Add(Me.Label71)
        Me.PanelResult2.Controls.Add(Me.Label73)
        Me.PanelResult2.Controls.Add(Me.lblResf21)
        Me.PanelResult2.Controls.Add(Me.lblResf22)
        Me.PanelResult2.Controls.Add(Me.Label74)
        Me.PanelResult2.Controls.Add(Me.Label76)
        Me.PanelResult2.Location = New System.Drawing.Point(12, 338)
        Me.PanelResult2.Name = "PanelResult2"
        Me.PanelResult2.Size = New System.Drawing.Size(280, 108)
        Me.PanelResult2.TabIndex = 2
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 6)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "検討項目"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(104, 6)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "耐力"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(160, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "付加応力"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 26)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "隅角部の斜張力"
        '
        'lblResf17
        '
        Me.lblResf17.Location = New System.Drawing.Point(96, 26)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 14)
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.Location = New System.Drawing.Point(146, 26)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(64, 14)
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(214, 26)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "kN"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(8, 48)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "左右の曲げ"
        '
        'lblResf19
        '
        Me.lblResf19.Location = New System.Drawing.Point(96, 48)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 14)
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.Location = New System.Drawing.Point(146, 48)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(64, 14)
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(214, 48)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "kN･m"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(8, 70)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "上下の曲げ"
        '
        'lblResf21
        '
        Me.lblResf21.Location = New System.Drawing.Point(96, 70)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 14)
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.Location = New System.Drawing.Point(146, 70)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(64, 14)
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(214, 70)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "kN･m"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(8, 90)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "開口補強筋の検討を行うときに表示"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 456)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "情報"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(60, 456)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(232, 60)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Location = New System.Drawing.Point(300, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(448, 480)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageInp1
        '
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.LabelL)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.LabelH)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.Label28)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.cboBar1)
        Me.TabPageInp1.Controls.Add(Me.Label33)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.LabelHC1)
        Me.TabPageInp1.Controls.Add(Me.LabelBC1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf16)
        Me.TabPageInp1.Controls.Add(Me.LabelDC1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf17)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.LabelHOOP1)
        Me.TabPageInp1.Controls.Add(Me.cboBar22)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.txtDati3)
        Me.TabPageInp1.Controls.Add(Me.LabelSizeC1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf20)
        Me.TabPageInp1.Controls.Add(Me.LabelX01)
        Me.TabPageInp1.Controls.Add(Me.txtDatf21)
        Me.TabPageInp1.Controls.Add(Me.LabelX02)
        Me.TabPageInp1.Controls.Add(Me.txtDatf22)
        Me.TabPageInp1.Controls.Add(Me.LabelX03)
        Me.TabPageInp1.Controls.Add(Me.txtDatf23)
        Me.TabPageInp1.Controls.Add(Me.LabelMM0)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf28)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.LabelHC2)
        Me.TabPageInp1.Controls.Add(Me.chkSameCol)
        Me.TabPageInp1.Controls.Add(Me.LabelBC2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf18)
        Me.TabPageInp1.Controls.Add(Me.LabelDC2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf19)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.LabelHOOP2)
        Me.TabPageInp1.Controls.Add(Me.cboBar23)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.LabelSizeC2)
        Me.TabPageInp1.Controls.Add(Me.txtDatf24)
        Me.TabPageInp1.Controls.Add(Me.Label16)
        Me.TabPageInp1.Controls.Add(Me.txtDatf25)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf26)
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.txtDatf27)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.txtDatf29)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.Label30)
        Me.TabPageInp1.Controls.Add(Me.LabelQE)
        Me.TabPageInp1.Controls.Add(Me.txtDatf110)
        Me.TabPageInp1.Controls.Add(Me.Label32)
        Me.TabPageInp1.Controls.Add(Me.Label29)
        Me.TabPageInp1.Controls.Add(Me.txtDatf111)
        Me.TabPageInp1.Controls.Add(Me.Label85)
        Me.TabPageInp1.Controls.Add(Me.cboMethod)
        Me.TabPageInp1.Controls.Add(Me.Label105)
        Me.TabPageInp1.Controls.Add(Me.Label86)
        Me.TabPageInp1.Controls.Add(Me.txtFc)
        Me.TabPageInp1.Controls.Add(Me.Label107)
        Me.TabPageInp1.Controls.Add(Me.chkCon)
        Me.TabPageInp1.Controls.Add(Me.Label106)
        Me.TabPageInp1.Controls.Add(Me.cboSteelMat0)
        Me.TabPageInp1.Controls.Add(Me.Label87)
        Me.TabPageInp1.Controls.Add(Me.cboSteelMat1)
        Me.TabPageInp1.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(440, 454)
        Me.TabPageInp1.Text = "基本入力"
        Me.TabPageInp1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "表題"
        '
        'txtTitle
        '
        Me.txtTitle.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTitle.Location = New System.Drawing.Point(68, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(340, 19)
        Me.txtTitle.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "壁厚 t"
        '
        'txtDatf10
        '
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(68, 44)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf10.TabIndex = 2
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(114, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "mm"
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Location = New System.Drawing.Point(148, 48)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Text = "スパン長 L"
        '
        'txtDatf11
        '
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(216, 44)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf11.TabIndex = 3
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(262, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "m"
        '
        'LabelH
        '
        Me.LabelH.AutoSize = True
        Me.LabelH.Location = New System.Drawing.Point(12, 74)
        Me.LabelH.Name = "LabelH"
        Me.LabelH.Text = "階高 H"
        '
        'txtDatf12
        '
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(68, 70)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf12.TabIndex = 4
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(114, 74)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(148, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Hd"
        '
        'txtDatf13
        '
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(216, 70)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf13.TabIndex = 5
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(262, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "m"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "壁筋"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(44, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "2 -"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Location = New System.Drawing.Point(68, 98)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(64, 19)
        Me.cboBar1.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(136, 102)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "@"
        '
        'txtDati0
        '
        Me.txtDati0.Location = New System.Drawing.Point(152, 98)
        Me.txtDati0.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(52, 19)
        Me.txtDati0.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "柱"
        '
        'LabelHC1
        '
        Me.LabelHC1.AutoSize = True
        Me.LabelHC1.Location = New System.Drawing.Point(36, 132)
        Me.LabelHC1.Name = "LabelHC1"
        Me.LabelHC1.Text = "左"
        '
        'LabelBC1
        '
        Me.LabelBC1.AutoSize = True
        Me.LabelBC1.Location = New System.Drawing.Point(60, 132)
        Me.LabelBC1.Name = "LabelBC1"
        Me.LabelBC1.Text = "B"
        '
        'txtDatf16
        '
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(74, 128)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf16.TabIndex = 8
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelDC1
        '
        Me.LabelDC1.AutoSize = True
        Me.LabelDC1.Location = New System.Drawing.Point(124, 132)
        Me.LabelDC1.Name = "LabelDC1"
        Me.LabelDC1.Text = "D"
        '
        'txtDatf17
        '
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(138, 128)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf17.TabIndex = 9
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(184, 132)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "mm"
        '
        'LabelHOOP1
        '
        Me.LabelHOOP1.AutoSize = True
        Me.LabelHOOP1.Location = New System.Drawing.Point(216, 132)
        Me.LabelHOOP1.Name = "LabelHOOP1"
        Me.LabelHOOP1.Text = "HOOP"
        '
        'cboBar22
        '
        Me.cboBar22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar22.Location = New System.Drawing.Point(254, 128)
        Me.cboBar22.Name = "cboBar22"
        Me.cboBar22.Size = New System.Drawing.Size(56, 19)
        Me.cboBar22.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(314, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "@"
        '
        'txtDati3
        '
        Me.txtDati3.Location = New System.Drawing.Point(330, 128)
        Me.txtDati3.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(52, 19)
        Me.txtDati3.TabIndex = 11
        '
        'LabelSizeC1
        '
        Me.LabelSizeC1.AutoSize = True
        Me.LabelSizeC1.Location = New System.Drawing.Point(36, 156)
        Me.LabelSizeC1.Name = "LabelSizeC1"
        Me.LabelSizeC1.Text = "鉄骨 H -"
        '
        'txtDatf20
        '
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(88, 152)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf20.TabIndex = 12
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(130, 156)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Text = "x"
        '
        'txtDatf21
        '
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(142, 152)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf21.TabIndex = 13
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(184, 156)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Text = "x"
        '
        'txtDatf22
        '
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(196, 152)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(36, 19)
        Me.txtDatf22.TabIndex = 14
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(234, 156)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(246, 152)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(36, 19)
        Me.txtDatf23.TabIndex = 15
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.Location = New System.Drawing.Point(284, 156)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Text = "mm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(36, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "直交方向の鉄骨せい b"
        '
        'txtDatf28
        '
        Me.txtDatf28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf28.Location = New System.Drawing.Point(160, 176)
        Me.txtDatf28.Name = "txtDatf28"
        Me.txtDatf28.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf28.TabIndex = 16
        Me.txtDatf28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(206, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "mm"
        '
        'LabelHC2
        '
        Me.LabelHC2.AutoSize = True
        Me.LabelHC2.Location = New System.Drawing.Point(36, 210)
        Me.LabelHC2.Name = "LabelHC2"
        Me.LabelHC2.Text = "右"
        '
        'chkSameCol
        '
        Me.chkSameCol.AutoSize = True
        Me.chkSameCol.Location = New System.Drawing.Point(60, 208)
        Me.chkSameCol.Name = "chkSameCol"
        Me.chkSameCol.TabIndex = 17
        Me.chkSameCol.Text = "左の柱と同じ"
        Me.chkSameCol.UseVisualStyleBackColor = True
        '
        'LabelBC2
        '
        Me.LabelBC2.AutoSize = True
        Me.LabelBC2.Location = New System.Drawing.Point(60, 234)
        Me.LabelBC2.Name = "LabelBC2"
        Me.LabelBC2.Text = "B"
        '
        'txtDatf18
        '
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(74, 230)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf18.TabIndex = 18
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelDC2
        '
        Me.LabelDC2.AutoSize = True
        Me.LabelDC2.Location = New System.Drawing.Point(124, 234)
        Me.LabelDC2.Name = "LabelDC2"
        Me.LabelDC2.Text = "D"
        '
        'txtDatf19
        '
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(138, 230)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf19.TabIndex = 19
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(184, 234)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "mm"
        '
        'LabelHOOP2
        '
        Me.LabelHOOP2.AutoSize = True
        Me.LabelHOOP2.Location = New System.Drawing.Point(216, 234)
        Me.LabelHOOP2.Name = "LabelHOOP2"
        Me.LabelHOOP2.Text = "HOOP"
        '
        'cboBar23
        '
        Me.cboBar23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar23.Location = New System.Drawing.Point(254, 230)
        Me.cboBar23.Name = "cboBar23"
        Me.cboBar23.Size = New System.Drawing.Size(56, 19)
        Me.cboBar23.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(314, 234)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "@"
        '
        'txtDati4
        '
        Me.txtDati4.Location = New System.Drawing.Point(330, 230)
        Me.txtDati4.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(52, 19)
        Me.txtDati4.TabIndex = 21
        '
        'LabelSizeC2
        '
        Me.LabelSizeC2.AutoSize = True
        Me.LabelSizeC2.Location = New System.Drawing.Point(36, 258)
        Me.LabelSizeC2.Name = "LabelSizeC2"
        Me.LabelSizeC2.Text = "鉄骨 H -"
        '
        'txtDatf24
        '
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(88, 254)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf24.TabIndex = 22
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(130, 258)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "x"
        '
        'txtDatf25
        '
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(142, 254)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf25.TabIndex = 23
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(184, 258)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "x"
        '
        'txtDatf26
        '
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(196, 254)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(36, 19)
        Me.txtDatf26.TabIndex = 24
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(234, 258)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(246, 254)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(36, 19)
        Me.txtDatf27.TabIndex = 25
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(284, 258)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "mm"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(36, 282)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "直交方向の鉄骨せい b"
        '
        'txtDatf29
        '
        Me.txtDatf29.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf29.Location = New System.Drawing.Point(160, 278)
        Me.txtDatf29.Name = "txtDatf29"
        Me.txtDatf29.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf29.TabIndex = 26
        Me.txtDatf29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(206, 282)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "mm"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 316)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "設計応力"
        '
        'LabelQE
        '
        Me.LabelQE.AutoSize = True
        Me.LabelQE.Location = New System.Drawing.Point(80, 316)
        Me.LabelQE.Name = "LabelQE"
        Me.LabelQE.Text = "QE"
        '
        'txtDatf110
        '
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(100, 312)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf110.TabIndex = 27
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(154, 316)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "kN"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(196, 316)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "割増率"
        '
        'txtDatf111
        '
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(244, 312)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf111.TabIndex = 28
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(80, 342)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "耐力の採用値"
        '
        'cboMethod
        '
        Me.cboMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMethod.Items.AddRange(New Object() {"Q1 と Q2 の大きい方", "Q1 の値", "Q2 の値"})
        Me.cboMethod.Location = New System.Drawing.Point(160, 338)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(140, 19)
        Me.cboMethod.TabIndex = 29
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(12, 376)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "使用材料"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(80, 376)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "コンクリート Fc"
        '
        'txtFc
        '
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(170, 372)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 19)
        Me.txtFc.TabIndex = 30
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(216, 376)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "N/mm2"
        '
        'chkCon
        '
        Me.chkCon.AutoSize = True
        Me.chkCon.Location = New System.Drawing.Point(272, 374)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.TabIndex = 31
        Me.chkCon.Text = "軽量コンクリート"
        Me.chkCon.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(80, 402)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "鉄骨"
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(170, 398)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(84, 19)
        Me.cboSteelMat0.TabIndex = 32
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(264, 402)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "内蔵鉄骨"
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(320, 398)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(84, 19)
        Me.cboSteelMat1.TabIndex = 33
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.Location = New System.Drawing.Point(80, 428)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.TabIndex = 34
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'TabPageInp2
        '
        Me.TabPageInp2.Controls.Add(Me.Label108)
        Me.TabPageInp2.Controls.Add(Me.Label80)
        Me.TabPageInp2.Controls.Add(Me.txtDatf112)
        Me.TabPageInp2.Controls.Add(Me.Label82)
        Me.TabPageInp2.Controls.Add(Me.Label81)
        Me.TabPageInp2.Controls.Add(Me.txtDatf113)
        Me.TabPageInp2.Controls.Add(Me.Label83)
        Me.TabPageInp2.Controls.Add(Me.Label84)
        Me.TabPageInp2.Controls.Add(Me.LabelOpL)
        Me.TabPageInp2.Controls.Add(Me.txtDatf14)
        Me.TabPageInp2.Controls.Add(Me.Label8)
        Me.TabPageInp2.Controls.Add(Me.LabelOpH)
        Me.TabPageInp2.Controls.Add(Me.txtDatf15)
        Me.TabPageInp2.Controls.Add(Me.Label40)
        Me.TabPageInp2.Controls.Add(Me.chkR3)
        Me.TabPageInp2.Controls.Add(Me.LabelR31)
        Me.TabPageInp2.Controls.Add(Me.txtDatf114)
        Me.TabPageInp2.Controls.Add(Me.Label2)
        Me.TabPageInp2.Controls.Add(Me.LabelR32)
        Me.TabPageInp2.Controls.Add(Me.txtDatf115)
        Me.TabPageInp2.Controls.Add(Me.Label31)
        Me.TabPageInp2.Controls.Add(Me.LabelR33)
        Me.TabPageInp2.Controls.Add(Me.txtDatf116)
        Me.TabPageInp2.Controls.Add(Me.chkOpen)
        Me.TabPageInp2.Controls.Add(Me.Label6)
        Me.TabPageInp2.Controls.Add(Me.txtDati1)
        Me.TabPageInp2.Controls.Add(Me.Label25)
        Me.TabPageInp2.Controls.Add(Me.cboBar20)
        Me.TabPageInp2.Controls.Add(Me.Label26)
        Me.TabPageInp2.Controls.Add(Me.txtDati2)
        Me.TabPageInp2.Controls.Add(Me.Label4)
        Me.TabPageInp2.Controls.Add(Me.cboBar21)
        Me.TabPageInp2.Controls.Add(Me.Label37)
        Me.TabPageInp2.Controls.Add(Me.txtDati5)
        Me.TabPageInp2.Controls.Add(Me.Label34)
        Me.TabPageInp2.Controls.Add(Me.cboBar24)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(440, 454)
        Me.TabPageInp2.Text = "内蔵鉄骨と開口"
        Me.TabPageInp2.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(12, 16)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "内蔵鉄骨"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(80, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "ブレースの断面積"
        '
        'txtDatf112
        '
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(190, 12)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf112.TabIndex = 1
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(244, 16)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "cm2"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(80, 42)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "鉄板の厚さ"
        '
        'txtDatf113
        '
        Me.txtDatf113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf113.Location = New System.Drawing.Point(190, 38)
        Me.txtDatf113.Name = "txtDatf113"
        Me.txtDatf113.Size = New System.Drawing.Size(52, 19)
        Me.txtDatf113.TabIndex = 2
        Me.txtDatf113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(244, 42)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "mm"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(12, 78)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "開口部"
        '
        'LabelOpL
        '
        Me.LabelOpL.AutoSize = True
        Me.LabelOpL.Location = New System.Drawing.Point(80, 78)
        Me.LabelOpL.Name = "LabelOpL"
        Me.LabelOpL.Text = "幅 l0"
        '
        'txtDatf14
        '
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(120, 74)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf14.TabIndex = 3
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(166, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "m"
        '
        'LabelOpH
        '
        Me.LabelOpH.AutoSize = True
        Me.LabelOpH.Location = New System.Drawing.Point(196, 78)
        Me.LabelOpH.Name = "LabelOpH"
        Me.LabelOpH.Text = "高さ h0"
        '
        'txtDatf15
        '
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(246, 74)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf15.TabIndex = 4
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(292, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "m"
        '
        'chkR3
        '
        Me.chkR3.AutoSize = True
        Me.chkR3.Location = New System.Drawing.Point(80, 104)
        Me.chkR3.Name = "chkR3"
        Me.chkR3.TabIndex = 5
        Me.chkR3.Text = "開口低減率 r3 を考慮する"
        Me.chkR3.UseVisualStyleBackColor = True
        '
        'LabelR31
        '
        Me.LabelR31.AutoSize = True
        Me.LabelR31.Location = New System.Drawing.Point(80, 132)
        Me.LabelR31.Name = "LabelR31"
        Me.LabelR31.Text = "Σh0"
        '
        'txtDatf114
        '
        Me.txtDatf114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf114.Location = New System.Drawing.Point(110, 128)
        Me.txtDatf114.Name = "txtDatf114"
        Me.txtDatf114.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf114.TabIndex = 6
        Me.txtDatf114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(156, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "m"
        '
        'LabelR32
        '
        Me.LabelR32.AutoSize = True
        Me.LabelR32.Location = New System.Drawing.Point(184, 132)
        Me.LabelR32.Name = "LabelR32"
        Me.LabelR32.Text = "Σh"
        '
        'txtDatf115
        '
        Me.txtDatf115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf115.Location = New System.Drawing.Point(208, 128)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf115.TabIndex = 7
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(254, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "m"
        '
        'LabelR33
        '
        Me.LabelR33.AutoSize = True
        Me.LabelR33.Location = New System.Drawing.Point(284, 132)
        Me.LabelR33.Name = "LabelR33"
        Me.LabelR33.Text = "λ"
        '
        'txtDatf116
        '
        Me.txtDatf116.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf116.Location = New System.Drawing.Point(300, 128)
        Me.txtDatf116.Name = "txtDatf116"
        Me.txtDatf116.Size = New System.Drawing.Size(44, 19)
        Me.txtDatf116.TabIndex = 8
        Me.txtDatf116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkOpen
        '
        Me.chkOpen.AutoSize = True
        Me.chkOpen.Location = New System.Drawing.Point(12, 166)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.TabIndex = 9
        Me.chkOpen.Text = "開口補強筋の検討を行う"
        Me.chkOpen.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "縦筋"
        '
        'txtDati1
        '
        Me.txtDati1.Location = New System.Drawing.Point(120, 192)
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(44, 19)
        Me.txtDati1.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(168, 196)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "-"
        '
        'cboBar20
        '
        Me.cboBar20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar20.Location = New System.Drawing.Point(180, 192)
        Me.cboBar20.Name = "cboBar20"
        Me.cboBar20.Size = New System.Drawing.Size(60, 19)
        Me.cboBar20.TabIndex = 11
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(80, 222)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "横筋"
        '
        'txtDati2
        '
        Me.txtDati2.Location = New System.Drawing.Point(120, 218)
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(44, 19)
        Me.txtDati2.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "-"
        '
        'cboBar21
        '
        Me.cboBar21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar21.Location = New System.Drawing.Point(180, 218)
        Me.cboBar21.Name = "cboBar21"
        Me.cboBar21.Size = New System.Drawing.Size(60, 19)
        Me.cboBar21.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(80, 248)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "斜め筋"
        '
        'txtDati5
        '
        Me.txtDati5.Location = New System.Drawing.Point(120, 244)
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(44, 19)
        Me.txtDati5.TabIndex = 14
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(168, 248)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "-"
        '
        'cboBar24
        '
        Me.cboBar24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar24.Location = New System.Drawing.Point(180, 244)
        Me.cboBar24.Name = "cboBar24"
        Me.cboBar24.Size = New System.Drawing.Size(60, 19)
        Me.cboBar24.TabIndex = 15
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 544)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult2)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.PanelResult1)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelResult1.ResumeLayout(False)
        Me.PanelResult1.PerformLayout()
        Me.PanelResult2.ResumeLayout(False)
        Me.PanelResult2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
