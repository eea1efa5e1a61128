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
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.LabelTLx = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.ImgHifuku = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.cboBarMat = New System.Windows.Forms.ComboBox
        Me.LabelBarMat = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.txtGamma = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.LabelGamma = New System.Windows.Forms.Label
        Me.LabelFc = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.cboFt = New System.Windows.Forms.ComboBox
        Me.LabelFt = New System.Windows.Forms.Label
        Me.cboBar = New System.Windows.Forms.ComboBox
        Me.txtDati = New System.Windows.Forms.NumericUpDown
        Me.LabelBar = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.txtDatf15 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.LabelS = New System.Windows.Forms.Label
        Me.LabelRD = New System.Windows.Forms.Label
        Me.LinkDelete = New System.Windows.Forms.LinkLabel
        Me.LinkSelect = New System.Windows.Forms.LinkLabel
        Me.LinkRegist = New System.Windows.Forms.LinkLabel
        Me.Label37 = New System.Windows.Forms.Label
        Me.lvDeckList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.LabelY = New System.Windows.Forms.Label
        Me.LabelZe2 = New System.Windows.Forms.Label
        Me.LabelZe1 = New System.Windows.Forms.Label
        Me.LabelI = New System.Windows.Forms.Label
        Me.LabelA = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelT = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtDatf3 = New System.Windows.Forms.TextBox
        Me.txtDatf2 = New System.Windows.Forms.TextBox
        Me.txtDatf4 = New System.Windows.Forms.TextBox
        Me.txtDatf5 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtDatf0 = New System.Windows.Forms.TextBox
        Me.txtDatf1 = New System.Windows.Forms.TextBox
        Me.txtDatf7 = New System.Windows.Forms.TextBox
        Me.txtDatf8 = New System.Windows.Forms.TextBox
        Me.txtDatf9 = New System.Windows.Forms.TextBox
        Me.txtDatf6 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboDati1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboDati0 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.txtDatf14 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picShape = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.LinkUpdateShape = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        'mnuFile
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(66, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        'mnuNew
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(219, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        'mnuOpen
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(219, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        'mnuName
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuName.Size = New System.Drawing.Size(219, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        'mnuSave
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(219, 26)
        Me.mnuSave.Text = "上書き保存(&S)"
        'mnuNameOld
        Me.mnuNameOld.Name = "mnuNameOld"
        Me.mnuNameOld.Size = New System.Drawing.Size(219, 26)
        Me.mnuNameOld.Text = "旧版の形式で保存(&L)..."
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        'mnuPrnStyle
        Me.mnuPrnStyle.Name = "mnuPrnStyle"
        Me.mnuPrnStyle.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrnStyle.Text = "印刷書式の設定(&U)..."
        'mnuPrint
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrint.Tag = "0"
        Me.mnuPrint.Text = "印刷(&P)..."
        'mnuPreview
        Me.mnuPreview.Image = CType(resources.GetObject("mnuPreview.Image"), System.Drawing.Image)
        Me.mnuPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPreview.Name = "mnuPreview"
        Me.mnuPreview.Size = New System.Drawing.Size(219, 26)
        Me.mnuPreview.Text = "印刷プレビュー(&V)..."
        'mnuPrintData
        Me.mnuPrintData.Name = "mnuPrintData"
        Me.mnuPrintData.Size = New System.Drawing.Size(219, 26)
        Me.mnuPrintData.Tag = "1"
        Me.mnuPrintData.Text = "データを選択して印刷(&D)..."
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        'mnuExit
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 26)
        Me.mnuExit.Text = "終了(&X)"
        'mnuEdit
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeforeData, Me.mnuNextData, Me.mnuNewData, Me.ToolStripSeparator2, Me.mnuDuplicate, Me.mnuCopyData, Me.mnuDeleteData, Me.mnuSortData})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(56, 20)
        Me.mnuEdit.Text = "編集(&E)"
        'mnuBeforeData
        Me.mnuBeforeData.Image = CType(resources.GetObject("mnuBeforeData.Image"), System.Drawing.Image)
        Me.mnuBeforeData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuBeforeData.Name = "mnuBeforeData"
        Me.mnuBeforeData.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuBeforeData.Size = New System.Drawing.Size(212, 26)
        Me.mnuBeforeData.Text = "前のデータを編集(&B)"
        'mnuNextData
        Me.mnuNextData.Image = CType(resources.GetObject("mnuNextData.Image"), System.Drawing.Image)
        Me.mnuNextData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNextData.Name = "mnuNextData"
        Me.mnuNextData.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNextData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNextData.Text = "次のデータを編集(&N)"
        'mnuNewData
        Me.mnuNewData.Image = CType(resources.GetObject("mnuNewData.Image"), System.Drawing.Image)
        Me.mnuNewData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuNewData.Size = New System.Drawing.Size(212, 26)
        Me.mnuNewData.Text = "新しいデータを編集(&A)"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        'mnuDuplicate
        Me.mnuDuplicate.Name = "mnuDuplicate"
        Me.mnuDuplicate.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuDuplicate.Size = New System.Drawing.Size(212, 26)
        Me.mnuDuplicate.Text = "直前のデータをコピー(&R)"
        'mnuCopyData
        Me.mnuCopyData.Name = "mnuCopyData"
        Me.mnuCopyData.Size = New System.Drawing.Size(212, 26)
        Me.mnuCopyData.Text = "データを選択してコピー(&C)..."
        'mnuDeleteData
        Me.mnuDeleteData.Name = "mnuDeleteData"
        Me.mnuDeleteData.Size = New System.Drawing.Size(212, 26)
        Me.mnuDeleteData.Text = "データを選択して削除(&D)..."
        'mnuSortData
        Me.mnuSortData.Name = "mnuSortData"
        Me.mnuSortData.Size = New System.Drawing.Size(212, 26)
        Me.mnuSortData.Text = "データの並べ替え(&S)..."
        'mnuRun
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc, Me.mnuPutData})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(57, 20)
        Me.mnuRun.Text = "実行(&R)"
        'mnuCalc
        Me.mnuCalc.Image = CType(resources.GetObject("mnuCalc.Image"), System.Drawing.Image)
        Me.mnuCalc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCalc.Name = "mnuCalc"
        Me.mnuCalc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCalc.Size = New System.Drawing.Size(132, 26)
        Me.mnuCalc.Text = "計算(&C)"
        'mnuPutData
        Me.mnuPutData.Image = CType(resources.GetObject("mnuPutData.Image"), System.Drawing.Image)
        Me.mnuPutData.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPutData.Name = "mnuPutData"
        Me.mnuPutData.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuPutData.Size = New System.Drawing.Size(132, 26)
        Me.mnuPutData.Text = "確定(&P)"
        'ToolStrip1
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.btnDuplicate, Me.ToolStripSeparator3, Me.lblThisData, Me.cboTitle, Me.lblDataNum, Me.btnBefore, Me.btnNext, Me.btnNewData, Me.btnPutData, Me.btnCalc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 27)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        'btnOpen
        Me.btnOpen.AutoSize = False
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(30, 24)
        Me.btnOpen.ToolTipText = "開く"
        'btnSave
        Me.btnSave.AutoSize = False
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 24)
        Me.btnSave.ToolTipText = "上書き保存"
        'btnPrint
        Me.btnPrint.AutoSize = False
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(30, 24)
        Me.btnPrint.ToolTipText = "印刷"
        'btnPreview
        Me.btnPreview.AutoSize = False
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(30, 24)
        Me.btnPreview.ToolTipText = "印刷プレビュー"
        'btnDuplicate
        Me.btnDuplicate.AutoSize = False
        Me.btnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Image)
        Me.btnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(30, 24)
        Me.btnDuplicate.ToolTipText = "直前のデータをコピー"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        'lblThisData
        Me.lblThisData.AutoSize = False
        Me.lblThisData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblThisData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblThisData.Name = "lblThisData"
        Me.lblThisData.Size = New System.Drawing.Size(66, 24)
        Me.lblThisData.Text = "このデータ"
        'cboTitle
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cboTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(220, 27)
        Me.cboTitle.ToolTipText = "現在表示しているデータ"
        'lblDataNum
        Me.lblDataNum.AutoSize = False
        Me.lblDataNum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblDataNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.Size = New System.Drawing.Size(72, 24)
        Me.lblDataNum.Text = "1 / 0"
        'btnBefore
        Me.btnBefore.AutoSize = False
        Me.btnBefore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBefore.Image = CType(resources.GetObject("btnBefore.Image"), System.Drawing.Image)
        Me.btnBefore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(30, 24)
        Me.btnBefore.ToolTipText = "前のデータ"
        'btnNext
        Me.btnNext.AutoSize = False
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 24)
        Me.btnNext.ToolTipText = "次のデータ"
        'btnNewData
        Me.btnNewData.AutoSize = False
        Me.btnNewData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewData.Image = CType(resources.GetObject("btnNewData.Image"), System.Drawing.Image)
        Me.btnNewData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewData.Name = "btnNewData"
        Me.btnNewData.Size = New System.Drawing.Size(30, 24)
        Me.btnNewData.ToolTipText = TITLE_NEW
        'btnPutData
        Me.btnPutData.Image = CType(resources.GetObject("btnPutData.Image"), System.Drawing.Image)
        Me.btnPutData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Size = New System.Drawing.Size(53, 24)
        Me.btnPutData.Text = "確定"
        'btnCalc
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(53, 24)
        Me.btnCalc.Text = "計算"
        'lblWarning
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(56, 228)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(224, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 228)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        'PanelResult
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.LabelTLx)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Location = New System.Drawing.Point(8, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(268, 140)
        Me.PanelResult.TabIndex = 2
        'lblResf5
        Me.lblResf5.BackColor = System.Drawing.Color.Transparent
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(204, 72)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(56, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblResf0
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(152, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf2
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(152, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelTLx
        Me.LabelTLx.AutoSize = True
        Me.LabelTLx.BackColor = System.Drawing.Color.Transparent
        Me.LabelTLx.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTLx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelTLx.Location = New System.Drawing.Point(8, 116)
        Me.LabelTLx.Name = "LabelTLx"
        Me.LabelTLx.Size = New System.Drawing.Size(167, 13)
        Me.LabelTLx.TabIndex = 73
        Me.LabelTLx.Text = "合成スラブの t / lx の値 ( > 1/25 )"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(80, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "施工時"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(80, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "施工時"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(80, 48)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "常時 負曲げ"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 12)
        Me.Label23.TabIndex = 72
        Me.Label23.Text = "曲げ検定比"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(80, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "常時"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(80, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 12)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "常時 正曲げ"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(8, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "変位量"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(52, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 12)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "mm"
        'lblResf7
        Me.lblResf7.BackColor = System.Drawing.Color.Transparent
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(204, 114)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(56, 16)
        Me.lblResf7.TabIndex = 19
        Me.lblResf7.Text = "7"
        'lblResf6
        Me.lblResf6.BackColor = System.Drawing.Color.Transparent
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(204, 92)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(56, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblResf4
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(152, 92)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf3
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(152, 72)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblResf1
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(152, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtTitle
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(240, 22)
        Me.txtTitle.TabIndex = 1
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "表題"
        'ImgHifuku
        Me.ImgHifuku.ImageStream = CType(resources.GetObject("ImgHifuku.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgHifuku.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgHifuku.Images.SetKeyName(0, "Hifuku1.bmp")
        Me.ImgHifuku.Images.SetKeyName(1, "Hifuku2.bmp")
        'Panel7
        Me.Panel7.Controls.Add(Me.cboBarMat)
        Me.Panel7.Controls.Add(Me.LabelBarMat)
        Me.Panel7.Controls.Add(Me.Label43)
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.txtFc)
        Me.Panel7.Controls.Add(Me.txtGamma)
        Me.Panel7.Controls.Add(Me.Label50)
        Me.Panel7.Controls.Add(Me.LabelGamma)
        Me.Panel7.Controls.Add(Me.LabelFc)
        Me.Panel7.Controls.Add(Me.Label47)
        Me.Panel7.Controls.Add(Me.cboFt)
        Me.Panel7.Controls.Add(Me.LabelFt)
        Me.Panel7.Controls.Add(Me.cboBar)
        Me.Panel7.Controls.Add(Me.txtDati)
        Me.Panel7.Controls.Add(Me.LabelBar)
        Me.Panel7.Controls.Add(Me.txtDatf10)
        Me.Panel7.Controls.Add(Me.txtDatf15)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Controls.Add(Me.Label41)
        Me.Panel7.Controls.Add(Me.LabelS)
        Me.Panel7.Controls.Add(Me.LabelRD)
        Me.Panel7.Controls.Add(Me.LinkDelete)
        Me.Panel7.Controls.Add(Me.LinkSelect)
        Me.Panel7.Controls.Add(Me.LinkRegist)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.lvDeckList)
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.LabelY)
        Me.Panel7.Controls.Add(Me.LabelZe2)
        Me.Panel7.Controls.Add(Me.LabelZe1)
        Me.Panel7.Controls.Add(Me.LabelI)
        Me.Panel7.Controls.Add(Me.LabelA)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.LabelT)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.txtDatf3)
        Me.Panel7.Controls.Add(Me.txtDatf2)
        Me.Panel7.Controls.Add(Me.txtDatf4)
        Me.Panel7.Controls.Add(Me.txtDatf5)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.txtDatf0)
        Me.Panel7.Controls.Add(Me.txtDatf1)
        Me.Panel7.Controls.Add(Me.txtDatf7)
        Me.Panel7.Controls.Add(Me.txtDatf8)
        Me.Panel7.Controls.Add(Me.txtDatf9)
        Me.Panel7.Controls.Add(Me.txtDatf6)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.cboDati1)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.cboDati0)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.txtDatf11)
        Me.Panel7.Controls.Add(Me.txtDatf12)
        Me.Panel7.Controls.Add(Me.txtDatf13)
        Me.Panel7.Controls.Add(Me.txtDatf14)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.txtTitle)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Location = New System.Drawing.Point(284, 52)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(444, 504)
        Me.Panel7.TabIndex = 0
        'cboBarMat
        Me.cboBarMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarMat.Items.AddRange(New Object() {"SD295", "SD345", "SD390"})
        Me.cboBarMat.Location = New System.Drawing.Point(340, 448)
        Me.cboBarMat.Name = "cboBarMat"
        Me.cboBarMat.Size = New System.Drawing.Size(68, 22)
        Me.cboBarMat.TabIndex = 68
        'LabelBarMat
        Me.LabelBarMat.AutoSize = True
        Me.LabelBarMat.Location = New System.Drawing.Point(304, 452)
        Me.LabelBarMat.Name = "LabelBarMat"
        Me.LabelBarMat.Size = New System.Drawing.Size(29, 12)
        Me.LabelBarMat.TabIndex = 67
        Me.LabelBarMat.Text = "鉄筋"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(392, 480)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 12)
        Me.Label43.TabIndex = 75
        Me.Label43.Text = "kN/m3"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(220, 480)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(43, 12)
        Me.Label44.TabIndex = 72
        Me.Label44.Text = "N/mm2"
        'txtFc
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(168, 476)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 71
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtGamma
        Me.txtGamma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGamma.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGamma.Location = New System.Drawing.Point(340, 476)
        Me.txtGamma.Name = "txtGamma"
        Me.txtGamma.Size = New System.Drawing.Size(48, 22)
        Me.txtGamma.TabIndex = 74
        Me.txtGamma.Text = "Gamma"
        Me.txtGamma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(8, 452)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 12)
        Me.Label50.TabIndex = 63
        Me.Label50.Text = "使用材料"
        'LabelGamma
        Me.LabelGamma.AutoSize = True
        Me.LabelGamma.Location = New System.Drawing.Point(280, 480)
        Me.LabelGamma.Name = "LabelGamma"
        Me.LabelGamma.Size = New System.Drawing.Size(53, 12)
        Me.LabelGamma.TabIndex = 73
        Me.LabelGamma.Text = "単位重量"
        'LabelFc
        Me.LabelFc.AutoSize = True
        Me.LabelFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFc.Location = New System.Drawing.Point(68, 480)
        Me.LabelFc.Name = "LabelFc"
        Me.LabelFc.Size = New System.Drawing.Size(73, 14)
        Me.LabelFc.TabIndex = 69
        Me.LabelFc.Text = "コンクリート Fc"
        'Label47
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(240, 452)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 16)
        Me.Label47.TabIndex = 66
        Me.Label47.Text = "N/mm2"
        'cboFt
        Me.cboFt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFt.Items.AddRange(New Object() {"205", "235"})
        Me.cboFt.Location = New System.Drawing.Point(168, 448)
        Me.cboFt.Name = "cboFt"
        Me.cboFt.Size = New System.Drawing.Size(68, 22)
        Me.cboFt.TabIndex = 65
        'LabelFt
        Me.LabelFt.AutoSize = True
        Me.LabelFt.Location = New System.Drawing.Point(68, 452)
        Me.LabelFt.Name = "LabelFt"
        Me.LabelFt.Size = New System.Drawing.Size(91, 12)
        Me.LabelFt.TabIndex = 64
        Me.LabelFt.Text = "デッキプレート F値"
        'cboBar
        Me.cboBar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar.Items.AddRange(New Object() {"D10", "D13", "D16", "D19", "D22", "D25"})
        Me.cboBar.Location = New System.Drawing.Point(356, 416)
        Me.cboBar.Name = "cboBar"
        Me.cboBar.Size = New System.Drawing.Size(52, 22)
        Me.cboBar.TabIndex = 62
        'txtDati
        Me.txtDati.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati.Location = New System.Drawing.Point(308, 416)
        Me.txtDati.Name = "txtDati"
        Me.txtDati.Size = New System.Drawing.Size(40, 22)
        Me.txtDati.TabIndex = 61
        Me.txtDati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LabelBar
        Me.LabelBar.AutoSize = True
        Me.LabelBar.Location = New System.Drawing.Point(272, 420)
        Me.LabelBar.Name = "LabelBar"
        Me.LabelBar.Size = New System.Drawing.Size(29, 12)
        Me.LabelBar.TabIndex = 60
        Me.LabelBar.Text = "鉄筋"
        'txtDatf10
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(88, 416)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf10.TabIndex = 55
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf15
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(196, 416)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf15.TabIndex = 58
        Me.txtDatf15.Text = "Datf15"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(244, 420)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(23, 12)
        Me.Label40.TabIndex = 59
        Me.Label40.Text = "mm"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(140, 420)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(23, 12)
        Me.Label41.TabIndex = 56
        Me.Label41.Text = "mm"
        'LabelS
        Me.LabelS.AutoSize = True
        Me.LabelS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS.Location = New System.Drawing.Point(68, 420)
        Me.LabelS.Name = "LabelS"
        Me.LabelS.Size = New System.Drawing.Size(14, 14)
        Me.LabelS.TabIndex = 54
        Me.LabelS.Text = "S"
        'LabelRD
        Me.LabelRD.AutoSize = True
        Me.LabelRD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRD.Location = New System.Drawing.Point(172, 420)
        Me.LabelRD.Name = "LabelRD"
        Me.LabelRD.Size = New System.Drawing.Size(18, 14)
        Me.LabelRD.TabIndex = 57
        Me.LabelRD.Text = "rd"
        'LinkDelete
        Me.LinkDelete.AutoSize = True
        Me.LinkDelete.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete.Location = New System.Drawing.Point(312, 292)
        Me.LinkDelete.Name = "LinkDelete"
        Me.LinkDelete.Size = New System.Drawing.Size(86, 12)
        Me.LinkDelete.TabIndex = 51
        Me.LinkDelete.TabStop = True
        Me.LinkDelete.Text = "選択項目を削除"
        'LinkSelect
        Me.LinkSelect.AutoSize = True
        Me.LinkSelect.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSelect.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkSelect.Location = New System.Drawing.Point(216, 292)
        Me.LinkSelect.Name = "LinkSelect"
        Me.LinkSelect.Size = New System.Drawing.Size(86, 12)
        Me.LinkSelect.TabIndex = 50
        Me.LinkSelect.TabStop = True
        Me.LinkSelect.Text = "選択項目を使用"
        'LinkRegist
        Me.LinkRegist.AutoSize = True
        Me.LinkRegist.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRegist.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkRegist.Location = New System.Drawing.Point(120, 292)
        Me.LinkRegist.Name = "LinkRegist"
        Me.LinkRegist.Size = New System.Drawing.Size(80, 12)
        Me.LinkRegist.TabIndex = 49
        Me.LinkRegist.TabStop = True
        Me.LinkRegist.Text = "この断面を登録"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 292)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 12)
        Me.Label37.TabIndex = 48
        Me.Label37.Text = "登録されている断面"
        'lvDeckList
        Me.lvDeckList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lvDeckList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvDeckList.FullRowSelect = True
        Me.lvDeckList.GridLines = True
        Me.lvDeckList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvDeckList.HideSelection = False
        Me.lvDeckList.Location = New System.Drawing.Point(12, 312)
        Me.lvDeckList.MultiSelect = False
        Me.lvDeckList.Name = "lvDeckList"
        Me.lvDeckList.Size = New System.Drawing.Size(424, 96)
        Me.lvDeckList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDeckList.TabIndex = 52
        Me.lvDeckList.UseCompatibleStateImageBehavior = False
        Me.lvDeckList.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = " H"
        Me.ColumnHeader1.Width = 36
        'ColumnHeader2
        Me.ColumnHeader2.Text = "  B"
        Me.ColumnHeader2.Width = 48
        'ColumnHeader3
        Me.ColumnHeader3.Text = " b1"
        Me.ColumnHeader3.Width = 36
        'ColumnHeader4
        Me.ColumnHeader4.Text = " b"
        Me.ColumnHeader4.Width = 36
        'ColumnHeader5
        Me.ColumnHeader5.Text = " t"
        Me.ColumnHeader5.Width = 32
        'ColumnHeader6
        Me.ColumnHeader6.Text = " A"
        Me.ColumnHeader6.Width = 40
        'ColumnHeader7
        Me.ColumnHeader7.Text = " I"
        Me.ColumnHeader7.Width = 40
        'ColumnHeader8
        Me.ColumnHeader8.Text = "Ze＋"
        Me.ColumnHeader8.Width = 44
        'ColumnHeader9
        Me.ColumnHeader9.Text = "Ze－"
        Me.ColumnHeader9.Width = 44
        'ColumnHeader10
        Me.ColumnHeader10.Text = " y"
        Me.ColumnHeader10.Width = 40
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(8, 420)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 13)
        Me.Label42.TabIndex = 53
        Me.Label42.Text = "RC 断面"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 148)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "デッキプレート断面"
        'LabelY
        Me.LabelY.AutoSize = True
        Me.LabelY.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelY.Location = New System.Drawing.Point(256, 236)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(13, 14)
        Me.LabelY.TabIndex = 45
        Me.LabelY.Text = "y"
        'LabelZe2
        Me.LabelZe2.AutoSize = True
        Me.LabelZe2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZe2.Location = New System.Drawing.Point(134, 264)
        Me.LabelZe2.Name = "LabelZe2"
        Me.LabelZe2.Size = New System.Drawing.Size(33, 14)
        Me.LabelZe2.TabIndex = 42
        Me.LabelZe2.Text = "Ze－"
        'LabelZe1
        Me.LabelZe1.AutoSize = True
        Me.LabelZe1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZe1.Location = New System.Drawing.Point(134, 236)
        Me.LabelZe1.Name = "LabelZe1"
        Me.LabelZe1.Size = New System.Drawing.Size(33, 14)
        Me.LabelZe1.TabIndex = 39
        Me.LabelZe1.Text = "Ze＋"
        'LabelI
        Me.LabelI.AutoSize = True
        Me.LabelI.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelI.Location = New System.Drawing.Point(30, 264)
        Me.LabelI.Name = "LabelI"
        Me.LabelI.Size = New System.Drawing.Size(11, 14)
        Me.LabelI.TabIndex = 36
        Me.LabelI.Text = "I"
        'LabelA
        Me.LabelA.AutoSize = True
        Me.LabelA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelA.Location = New System.Drawing.Point(28, 236)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(15, 14)
        Me.LabelA.TabIndex = 33
        Me.LabelA.Text = "A"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "単位幅 ( 1m ) あたりの断面性能"
        'LabelT
        Me.LabelT.AutoSize = True
        Me.LabelT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelT.Location = New System.Drawing.Point(292, 164)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(12, 14)
        Me.LabelT.TabIndex = 24
        Me.LabelT.Text = "t"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(232, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 14)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "b"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(176, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 14)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "b1"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(120, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 14)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "B"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(64, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 14)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "H"
        'txtDatf3
        Me.txtDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf3.Location = New System.Drawing.Point(160, 184)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf3.TabIndex = 28
        Me.txtDatf3.Text = "Datf3"
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf2
        Me.txtDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf2.Location = New System.Drawing.Point(216, 184)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf2.TabIndex = 29
        Me.txtDatf2.Text = "Datf2"
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf4
        Me.txtDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf4.Location = New System.Drawing.Point(272, 184)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf4.TabIndex = 30
        Me.txtDatf4.Text = "Datf4"
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf5
        Me.txtDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf5.Location = New System.Drawing.Point(48, 232)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf5.TabIndex = 34
        Me.txtDatf5.Text = "Datf5"
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(100, 236)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 12)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "cm2"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(324, 188)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 12)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "mm"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(220, 236)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 12)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "cm3"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(100, 264)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 12)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "cm4"
        'txtDatf0
        Me.txtDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf0.Location = New System.Drawing.Point(48, 184)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf0.TabIndex = 26
        Me.txtDatf0.Text = "Datf0"
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf1
        Me.txtDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf1.Location = New System.Drawing.Point(104, 184)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf1.TabIndex = 27
        Me.txtDatf1.Text = "Datf1"
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf7
        Me.txtDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf7.Location = New System.Drawing.Point(48, 260)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf7.TabIndex = 37
        Me.txtDatf7.Text = "Datf7"
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf8
        Me.txtDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf8.Location = New System.Drawing.Point(168, 232)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf8.TabIndex = 40
        Me.txtDatf8.Text = "Datf8"
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf9
        Me.txtDatf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf9.Location = New System.Drawing.Point(168, 260)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf9.TabIndex = 43
        Me.txtDatf9.Text = "Datf9"
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf6
        Me.txtDatf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf6.Location = New System.Drawing.Point(276, 232)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf6.TabIndex = 46
        Me.txtDatf6.Text = "Datf6"
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(220, 264)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 12)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "cm3"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(328, 236)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 12)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "cm"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(188, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "施工時"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(200, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "常時"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(116, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 12)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "kN/m2"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(116, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 12)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "m"
        'Label14
        Me.Label14.Location = New System.Drawing.Point(8, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "仕上重量"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "寸法"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 12)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "スパン長"
        'cboDati1
        Me.cboDati1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDati1.Items.AddRange(New Object() {"単純梁", "二連梁"})
        Me.cboDati1.Location = New System.Drawing.Point(192, 60)
        Me.cboDati1.Name = "cboDati1"
        Me.cboDati1.Size = New System.Drawing.Size(92, 20)
        Me.cboDati1.TabIndex = 5
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(192, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "施工時の支持条件"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cboDati0
        Me.cboDati0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDati0.Items.AddRange(New Object() {"合成スラブ", "複合スラブ ( 型枠として使用 )", "構造スラブ ( デッキ板で支持 )"})
        Me.cboDati0.Location = New System.Drawing.Point(8, 60)
        Me.cboDati0.Name = "cboDati0"
        Me.cboDati0.Size = New System.Drawing.Size(168, 20)
        Me.cboDati0.TabIndex = 3
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "設計条件"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtDatf11
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(64, 88)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf11.TabIndex = 7
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf12
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(64, 116)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf12.TabIndex = 10
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf13
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(236, 88)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf13.TabIndex = 14
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDatf14
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(236, 116)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf14.TabIndex = 17
        Me.txtDatf14.Text = "Datf14"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(148, 92)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "積載荷重"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(288, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "kN/m2"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(288, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "kN/m2"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "計算結果"
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(48, 252)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 107)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        'picShape
        Me.picShape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picShape.Location = New System.Drawing.Point(48, 388)
        Me.picShape.Name = "picShape"
        Me.picShape.Size = New System.Drawing.Size(160, 100)
        Me.picShape.TabIndex = 7
        Me.picShape.TabStop = False
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(52, 368)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "略図"
        'LinkUpdateShape
        Me.LinkUpdateShape.AutoSize = True
        Me.LinkUpdateShape.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdateShape.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUpdateShape.Location = New System.Drawing.Point(92, 368)
        Me.LinkUpdateShape.Name = "LinkUpdateShape"
        Me.LinkUpdateShape.Size = New System.Drawing.Size(29, 12)
        Me.LinkUpdateShape.TabIndex = 8
        Me.LinkUpdateShape.TabStop = True
        Me.LinkUpdateShape.Text = "更新"
        'frmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 561)
        Me.Controls.Add(Me.LinkUpdateShape)
        Me.Controls.Add(Me.picShape)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label25)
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
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
