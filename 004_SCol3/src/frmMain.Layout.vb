Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "フォーム部品の定義"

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
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelMc5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.LabelMc4 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelDtw = New System.Windows.Forms.Label()
        Me.LabelBtf = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelMc1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelMc2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelGosei = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelMc3 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboMemb = New System.Windows.Forms.ComboBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cboShape = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cboSteelMat = New System.Windows.Forms.ComboBox()
        Me.cboKubun2 = New System.Windows.Forms.ComboBox()
        Me.cboKubun1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkReikan = New System.Windows.Forms.CheckBox()
        Me.txtDatf17 = New System.Windows.Forms.TextBox()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSection = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.lblDatf7 = New System.Windows.Forms.Label()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatf16 = New System.Windows.Forms.TextBox()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.lblDatf41 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.txtDatf14 = New System.Windows.Forms.TextBox()
        Me.txtDatf15 = New System.Windows.Forms.TextBox()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelX01 = New System.Windows.Forms.Label()
        Me.txtDatf23 = New System.Windows.Forms.TextBox()
        Me.txtDatf22 = New System.Windows.Forms.TextBox()
        Me.txtDatf21 = New System.Windows.Forms.TextBox()
        Me.txtDatf20 = New System.Windows.Forms.TextBox()
        Me.LabelMM0 = New System.Windows.Forms.Label()
        Me.LabelX03 = New System.Windows.Forms.Label()
        Me.LabelX02 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel7.SuspendLayout()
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
        Me.MenuStrip1.TabIndex = 5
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
        Me.ToolStrip1.TabIndex = 4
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
        Me.lblWarning.Location = New System.Drawing.Point(88, 460)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(232, 20)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(52, 460)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.LabelMc5)
        Me.PanelResult.Controls.Add(Me.Label19)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.LabelMc4)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label6)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.LabelDtw)
        Me.PanelResult.Controls.Add(Me.LabelBtf)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.LabelMc1)
        Me.PanelResult.Controls.Add(Me.Label14)
        Me.PanelResult.Controls.Add(Me.LabelMc2)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.LabelGosei)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label30)
        Me.PanelResult.Controls.Add(Me.LabelMc3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Location = New System.Drawing.Point(44, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(260, 368)
        Me.PanelResult.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(224, 344)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(12, 14)
        Me.Label35.TabIndex = 143
        Me.Label35.Text = ")"
        '
        'LabelMc5
        '
        Me.LabelMc5.AutoSize = True
        Me.LabelMc5.BackColor = System.Drawing.Color.Transparent
        Me.LabelMc5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMc5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMc5.Location = New System.Drawing.Point(224, 300)
        Me.LabelMc5.Name = "LabelMc5"
        Me.LabelMc5.Size = New System.Drawing.Size(12, 14)
        Me.LabelMc5.TabIndex = 143
        Me.LabelMc5.Text = ")"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(224, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(12, 14)
        Me.Label19.TabIndex = 143
        Me.Label19.Text = ")"
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.Transparent
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(168, 344)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 142
        Me.lblResf17.Text = "17"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(120, 344)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 14)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "(   s ="
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.Transparent
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(176, 300)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 142
        Me.lblResf15.Text = "15"
        '
        'LabelMc4
        '
        Me.LabelMc4.AutoSize = True
        Me.LabelMc4.BackColor = System.Drawing.Color.Transparent
        Me.LabelMc4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMc4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMc4.Location = New System.Drawing.Point(120, 300)
        Me.LabelMc4.Name = "LabelMc4"
        Me.LabelMc4.Size = New System.Drawing.Size(49, 14)
        Me.LabelMc4.TabIndex = 141
        Me.LabelMc4.Text = "(  Mp ="
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.Transparent
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(68, 344)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 140
        Me.lblResf16.Text = "16"
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.Transparent
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(176, 256)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 142
        Me.lblResf13.Text = "13"
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.Transparent
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(60, 300)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 140
        Me.lblResf14.Text = "14"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(120, 256)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 14)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "(  Ny ="
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.Transparent
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(60, 256)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 140
        Me.lblResf12.Text = "12"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(20, 344)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 14)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "mηu ="
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 12)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "累積塑性変形性能"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "判定"
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.Transparent
        Me.lblResf11.Location = New System.Drawing.Point(20, 212)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(176, 16)
        Me.lblResf11.TabIndex = 136
        Me.lblResf11.Text = "11"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(152, 236)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 12)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "kN"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(144, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 12)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "kN・m"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.Transparent
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(20, 192)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(176, 16)
        Me.lblResf10.TabIndex = 135
        Me.lblResf10.Text = "10"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(20, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 134
        Me.Label8.Text = "判定"
        '
        'LabelDtw
        '
        Me.LabelDtw.AutoSize = True
        Me.LabelDtw.BackColor = System.Drawing.Color.Transparent
        Me.LabelDtw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDtw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDtw.Location = New System.Drawing.Point(116, 28)
        Me.LabelDtw.Name = "LabelDtw"
        Me.LabelDtw.Size = New System.Drawing.Size(47, 14)
        Me.LabelDtw.TabIndex = 133
        Me.LabelDtw.Text = "d/tw ="
        '
        'LabelBtf
        '
        Me.LabelBtf.AutoSize = True
        Me.LabelBtf.BackColor = System.Drawing.Color.Transparent
        Me.LabelBtf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBtf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBtf.Location = New System.Drawing.Point(20, 28)
        Me.LabelBtf.Name = "LabelBtf"
        Me.LabelBtf.Size = New System.Drawing.Size(41, 14)
        Me.LabelBtf.TabIndex = 132
        Me.LabelBtf.Text = "b/tf ="
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.Transparent
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(84, 172)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(112, 16)
        Me.lblResf9.TabIndex = 130
        Me.lblResf9.Text = "9"
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.Transparent
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(20, 172)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(60, 16)
        Me.lblResf8.TabIndex = 129
        Me.lblResf8.Text = "8"
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.Transparent
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(152, 132)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 127
        Me.lblResf7.Text = "7"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.Transparent
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(60, 132)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 126
        Me.lblResf6.Text = "6"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.Transparent
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(152, 112)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 125
        Me.lblResf5.Text = "5"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.Transparent
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(60, 112)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 124
        Me.lblResf4.Text = "4"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.Transparent
        Me.lblResf3.Location = New System.Drawing.Point(20, 68)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(172, 16)
        Me.lblResf3.TabIndex = 123
        Me.lblResf3.Text = "3"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(20, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 14)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "ny ="
        '
        'LabelMc1
        '
        Me.LabelMc1.AutoSize = True
        Me.LabelMc1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMc1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMc1.Location = New System.Drawing.Point(20, 112)
        Me.LabelMc1.Name = "LabelMc1"
        Me.LabelMc1.Size = New System.Drawing.Size(33, 14)
        Me.LabelMc1.TabIndex = 122
        Me.LabelMc1.Text = "λb ="
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(110, 132)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 14)
        Me.Label14.TabIndex = 121
        Me.Label14.Text = "fλc ="
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMc2
        '
        Me.LabelMc2.AutoSize = True
        Me.LabelMc2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMc2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMc2.Location = New System.Drawing.Point(108, 112)
        Me.LabelMc2.Name = "LabelMc2"
        Me.LabelMc2.Size = New System.Drawing.Size(40, 14)
        Me.LabelMc2.TabIndex = 121
        Me.LabelMc2.Text = "pλb ="
        Me.LabelMc2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 92)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(185, 12)
        Me.Label29.TabIndex = 120
        Me.Label29.Text = "軸力比と細長比による区分の検証"
        '
        'LabelGosei
        '
        Me.LabelGosei.AutoSize = True
        Me.LabelGosei.BackColor = System.Drawing.Color.Transparent
        Me.LabelGosei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelGosei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGosei.Location = New System.Drawing.Point(8, 8)
        Me.LabelGosei.Name = "LabelGosei"
        Me.LabelGosei.Size = New System.Drawing.Size(157, 12)
        Me.LabelGosei.TabIndex = 118
        Me.LabelGosei.Text = "板要素の幅厚比区分の検証"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.Transparent
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(68, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 115
        Me.lblResf0.Text = "0"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.Transparent
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(168, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 116
        Me.lblResf1.Text = "1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(8, 236)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 12)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "曲げ座屈限界の公称耐力"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(8, 280)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(133, 12)
        Me.Label30.TabIndex = 119
        Me.Label30.Text = "横座屈限界の公称耐力"
        '
        'LabelMc3
        '
        Me.LabelMc3.AutoSize = True
        Me.LabelMc3.BackColor = System.Drawing.Color.Transparent
        Me.LabelMc3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMc3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMc3.Location = New System.Drawing.Point(20, 300)
        Me.LabelMc3.Name = "LabelMc3"
        Me.LabelMc3.Size = New System.Drawing.Size(35, 14)
        Me.LabelMc3.TabIndex = 113
        Me.LabelMc3.Text = "Mc ="
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(60, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(136, 16)
        Me.lblResf2.TabIndex = 117
        Me.lblResf2.Text = "2"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(20, 256)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 14)
        Me.Label28.TabIndex = 113
        Me.Label28.Text = "Nc ="
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 12)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "部材断面"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb.FormattingEnabled = True
        Me.cboMemb.Location = New System.Drawing.Point(104, 116)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(184, 22)
        Me.cboMemb.TabIndex = 15
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(252, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "表題"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "□", "○", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(12, 116)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(84, 20)
        Me.cboShape.TabIndex = 14
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cboSteelMat)
        Me.Panel7.Controls.Add(Me.cboKubun2)
        Me.Panel7.Controls.Add(Me.cboKubun1)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.chkReikan)
        Me.Panel7.Controls.Add(Me.txtDatf17)
        Me.Panel7.Controls.Add(Me.lblDatf0)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.lblSection)
        Me.Panel7.Controls.Add(Me.txtDatf12)
        Me.Panel7.Controls.Add(Me.lblDatf7)
        Me.Panel7.Controls.Add(Me.lblDatf2)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.txtDatf16)
        Me.Panel7.Controls.Add(Me.lblDatf3)
        Me.Panel7.Controls.Add(Me.lblDatf6)
        Me.Panel7.Controls.Add(Me.txtDatf13)
        Me.Panel7.Controls.Add(Me.lblDatf4)
        Me.Panel7.Controls.Add(Me.lblDatf41)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.lblDatf5)
        Me.Panel7.Controls.Add(Me.txtDatf14)
        Me.Panel7.Controls.Add(Me.txtDatf15)
        Me.Panel7.Controls.Add(Me.txtDatf10)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.lblDatf1)
        Me.Panel7.Controls.Add(Me.txtDatf11)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.LabelX01)
        Me.Panel7.Controls.Add(Me.txtDatf23)
        Me.Panel7.Controls.Add(Me.txtDatf22)
        Me.Panel7.Controls.Add(Me.txtDatf21)
        Me.Panel7.Controls.Add(Me.txtDatf20)
        Me.Panel7.Controls.Add(Me.LabelMM0)
        Me.Panel7.Controls.Add(Me.LabelX03)
        Me.Panel7.Controls.Add(Me.LabelX02)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.txtTitle)
        Me.Panel7.Controls.Add(Me.cboShape)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.cboMemb)
        Me.Panel7.Location = New System.Drawing.Point(340, 56)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(356, 424)
        Me.Panel7.TabIndex = 0
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat.Items.AddRange(New Object() {"SN400", "SN490", "SA440", "BCP235", "BCP325"})
        Me.cboSteelMat.Location = New System.Drawing.Point(12, 396)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(88, 22)
        Me.cboSteelMat.TabIndex = 47
        '
        'cboKubun2
        '
        Me.cboKubun2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKubun2.Items.AddRange(New Object() {"C-Ⅰ", "C-Ⅱ", "C-Ⅲ"})
        Me.cboKubun2.Location = New System.Drawing.Point(132, 344)
        Me.cboKubun2.Name = "cboKubun2"
        Me.cboKubun2.Size = New System.Drawing.Size(72, 20)
        Me.cboKubun2.TabIndex = 45
        '
        'cboKubun1
        '
        Me.cboKubun1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKubun1.Items.AddRange(New Object() {"P-Ⅰ-1", "P-Ⅰ-2", "P-Ⅱ", "P-Ⅲ"})
        Me.cboKubun1.Location = New System.Drawing.Point(132, 316)
        Me.cboKubun1.Name = "cboKubun1"
        Me.cboKubun1.Size = New System.Drawing.Size(72, 20)
        Me.cboKubun1.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 348)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "軸力比・細長比区分"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 320)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 12)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "板要素の幅厚比区分"
        '
        'chkReikan
        '
        Me.chkReikan.Location = New System.Drawing.Point(116, 192)
        Me.chkReikan.Name = "chkReikan"
        Me.chkReikan.Size = New System.Drawing.Size(128, 20)
        Me.chkReikan.TabIndex = 27
        Me.chkReikan.Text = "冷間成形材とする"
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(252, 64)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 11
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(12, 40)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(101, 12)
        Me.lblDatf0.TabIndex = 2
        Me.lblDatf0.Text = "柱の節点間長さlc"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(304, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "kN"
        '
        'lblSection
        '
        Me.lblSection.Location = New System.Drawing.Point(48, 174)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(240, 16)
        Me.lblSection.TabIndex = 25
        Me.lblSection.Text = "Section"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(116, 220)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 30
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Location = New System.Drawing.Point(148, 68)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(99, 12)
        Me.lblDatf7.TabIndex = 10
        Me.lblDatf7.Text = "限界状態時の軸力"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(92, 224)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(17, 12)
        Me.lblDatf2.TabIndex = 29
        Me.lblDatf2.Text = "lb"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(124, 68)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 12)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "kN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(168, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "m"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(72, 64)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 8
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(192, 224)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(41, 12)
        Me.lblDatf3.TabIndex = 32
        Me.lblDatf3.Text = "klb/lb"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Location = New System.Drawing.Point(12, 68)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf6.TabIndex = 7
        Me.lblDatf6.Text = "長期軸力"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(240, 220)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 33
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Location = New System.Drawing.Point(92, 272)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(17, 12)
        Me.lblDatf4.TabIndex = 35
        Me.lblDatf4.Text = "上"
        '
        'lblDatf41
        '
        Me.lblDatf41.AutoSize = True
        Me.lblDatf41.Location = New System.Drawing.Point(92, 248)
        Me.lblDatf41.Name = "lblDatf41"
        Me.lblDatf41.Size = New System.Drawing.Size(141, 12)
        Me.lblDatf41.TabIndex = 34
        Me.lblDatf41.Text = "限界状態時の曲げモーメント"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(168, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 12)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "kN・m"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(292, 272)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 12)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "kN・m"
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Location = New System.Drawing.Point(216, 272)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(17, 12)
        Me.lblDatf5.TabIndex = 38
        Me.lblDatf5.Text = "下"
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(116, 268)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf14.TabIndex = 36
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(240, 268)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf15.TabIndex = 39
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(120, 36)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(172, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "m"
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(204, 40)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(41, 12)
        Me.lblDatf1.TabIndex = 5
        Me.lblDatf1.Text = "klc/lc"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(252, 36)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 6
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "H 形鋼の場合"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 12)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "角形鋼管の場合"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "寸法"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(100, 148)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 18
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(240, 144)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 23
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(176, 144)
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
        Me.txtDatf21.Location = New System.Drawing.Point(112, 144)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 19
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(48, 144)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 17
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(292, 148)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 24
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(228, 148)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 22
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(164, 148)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 20
        Me.LabelX02.Text = "x"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 12)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "使用材料"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 296)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 12)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "目標とする区分"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(52, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "計算結果"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 487)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label10)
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
