Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.chkUp = New System.Windows.Forms.CheckBox
        Me.LabelS25 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDatf219 = New System.Windows.Forms.TextBox
        Me.txtDatf218 = New System.Windows.Forms.TextBox
        Me.chkSameCol = New System.Windows.Forms.CheckBox
        Me.LabelS24 = New System.Windows.Forms.Label
        Me.LabelS23 = New System.Windows.Forms.Label
        Me.LabelS22 = New System.Windows.Forms.Label
        Me.LabelS21 = New System.Windows.Forms.Label
        Me.LabelNL2 = New System.Windows.Forms.Label
        Me.LabelCol2 = New System.Windows.Forms.Label
        Me.LabelX23 = New System.Windows.Forms.Label
        Me.LabelX22 = New System.Windows.Forms.Label
        Me.LabelX21 = New System.Windows.Forms.Label
        Me.txtDatf217 = New System.Windows.Forms.TextBox
        Me.txtDatf216 = New System.Windows.Forms.TextBox
        Me.txtDatf215 = New System.Windows.Forms.TextBox
        Me.LabelKN21 = New System.Windows.Forms.Label
        Me.LabelNE2 = New System.Windows.Forms.Label
        Me.LabelKN22 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf13 = New System.Windows.Forms.TextBox
        Me.chkColMy = New System.Windows.Forms.CheckBox
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabelS15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelS14 = New System.Windows.Forms.Label
        Me.LabelS13 = New System.Windows.Forms.Label
        Me.LabelS12 = New System.Windows.Forms.Label
        Me.LabelS11 = New System.Windows.Forms.Label
        Me.LabelNL1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.LabelCol1 = New System.Windows.Forms.Label
        Me.txtDatf210 = New System.Windows.Forms.TextBox
        Me.LabelX13 = New System.Windows.Forms.Label
        Me.LabelX12 = New System.Windows.Forms.Label
        Me.LabelX11 = New System.Windows.Forms.Label
        Me.txtDatf213 = New System.Windows.Forms.TextBox
        Me.txtDatf212 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDatf211 = New System.Windows.Forms.TextBox
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.LabelKN11 = New System.Windows.Forms.Label
        Me.LabelNE1 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.LabelKN12 = New System.Windows.Forms.Label
        Me.txtDatf214 = New System.Windows.Forms.TextBox
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkSameBeam = New System.Windows.Forms.CheckBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtDatf25 = New System.Windows.Forms.TextBox
        Me.txtDatf26 = New System.Windows.Forms.TextBox
        Me.txtDatf27 = New System.Windows.Forms.TextBox
        Me.txtDatf28 = New System.Windows.Forms.TextBox
        Me.txtDatf29 = New System.Windows.Forms.TextBox
        Me.LabelRight = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.LabelHR = New System.Windows.Forms.Label
        Me.LabelHTf = New System.Windows.Forms.Label
        Me.LabelHTw = New System.Windows.Forms.Label
        Me.LabelHB = New System.Windows.Forms.Label
        Me.LabelHH = New System.Windows.Forms.Label
        Me.txtDatf20 = New System.Windows.Forms.TextBox
        Me.txtDatf21 = New System.Windows.Forms.TextBox
        Me.txtDatf22 = New System.Windows.Forms.TextBox
        Me.txtDatf23 = New System.Windows.Forms.TextBox
        Me.txtDatf24 = New System.Windows.Forms.TextBox
        Me.LabelLeft = New System.Windows.Forms.Label
        Me.chkRight = New System.Windows.Forms.CheckBox
        Me.chkLeft = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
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
        Me.lblWarning.Location = New System.Drawing.Point(68, 260)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(240, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(32, 260)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label21)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label8)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label6)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(20, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(288, 168)
        Me.PanelResult.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(124, 118)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "合計"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(12, 76)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 12)
        Me.Label26.TabIndex = 63
        Me.Label26.Text = "柱の"
        '
        'lblResf7
        '
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(216, 140)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(52, 16)
        Me.lblResf7.TabIndex = 62
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(164, 140)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 61
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(124, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "合計"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(124, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "下側"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(124, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "左側"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(120, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 12)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "kN・m"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(64, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 12)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "kN・m"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.Transparent
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(164, 116)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 57
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(64, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 12)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "kN・m"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(124, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "右側"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 12)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "梁の"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(124, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "上側"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(12, 144)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 12)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "接合部の耐力"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(164, 96)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 52
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(164, 76)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 51
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.Transparent
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(164, 52)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 50
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(164, 32)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 49
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(164, 12)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 48
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 12)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "左右の梁"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(316, 22)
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
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.chkUp)
        Me.Panel7.Controls.Add(Me.LabelS25)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.txtDatf219)
        Me.Panel7.Controls.Add(Me.txtDatf218)
        Me.Panel7.Controls.Add(Me.chkSameCol)
        Me.Panel7.Controls.Add(Me.LabelS24)
        Me.Panel7.Controls.Add(Me.LabelS23)
        Me.Panel7.Controls.Add(Me.LabelS22)
        Me.Panel7.Controls.Add(Me.LabelS21)
        Me.Panel7.Controls.Add(Me.LabelNL2)
        Me.Panel7.Controls.Add(Me.LabelCol2)
        Me.Panel7.Controls.Add(Me.LabelX23)
        Me.Panel7.Controls.Add(Me.LabelX22)
        Me.Panel7.Controls.Add(Me.LabelX21)
        Me.Panel7.Controls.Add(Me.txtDatf217)
        Me.Panel7.Controls.Add(Me.txtDatf216)
        Me.Panel7.Controls.Add(Me.txtDatf215)
        Me.Panel7.Controls.Add(Me.LabelKN21)
        Me.Panel7.Controls.Add(Me.LabelNE2)
        Me.Panel7.Controls.Add(Me.LabelKN22)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.txtDatf12)
        Me.Panel7.Controls.Add(Me.txtDatf13)
        Me.Panel7.Controls.Add(Me.chkColMy)
        Me.Panel7.Controls.Add(Me.cboShape)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.LabelS15)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.LabelS14)
        Me.Panel7.Controls.Add(Me.LabelS13)
        Me.Panel7.Controls.Add(Me.LabelS12)
        Me.Panel7.Controls.Add(Me.LabelS11)
        Me.Panel7.Controls.Add(Me.LabelNL1)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.LabelCol1)
        Me.Panel7.Controls.Add(Me.txtDatf210)
        Me.Panel7.Controls.Add(Me.LabelX13)
        Me.Panel7.Controls.Add(Me.LabelX12)
        Me.Panel7.Controls.Add(Me.LabelX11)
        Me.Panel7.Controls.Add(Me.txtDatf213)
        Me.Panel7.Controls.Add(Me.txtDatf212)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.txtDatf211)
        Me.Panel7.Controls.Add(Me.txtDatf10)
        Me.Panel7.Controls.Add(Me.LabelKN11)
        Me.Panel7.Controls.Add(Me.LabelNE1)
        Me.Panel7.Controls.Add(Me.txtDatf11)
        Me.Panel7.Controls.Add(Me.LabelKN12)
        Me.Panel7.Controls.Add(Me.txtDatf214)
        Me.Panel7.Controls.Add(Me.cboSteelMat0)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.cboSteelMat1)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.chkSameBeam)
        Me.Panel7.Controls.Add(Me.Label59)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.Label56)
        Me.Panel7.Controls.Add(Me.txtDatf25)
        Me.Panel7.Controls.Add(Me.txtDatf26)
        Me.Panel7.Controls.Add(Me.txtDatf27)
        Me.Panel7.Controls.Add(Me.txtDatf28)
        Me.Panel7.Controls.Add(Me.txtDatf29)
        Me.Panel7.Controls.Add(Me.LabelRight)
        Me.Panel7.Controls.Add(Me.Label55)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Controls.Add(Me.Label41)
        Me.Panel7.Controls.Add(Me.LabelHR)
        Me.Panel7.Controls.Add(Me.LabelHTf)
        Me.Panel7.Controls.Add(Me.LabelHTw)
        Me.Panel7.Controls.Add(Me.LabelHB)
        Me.Panel7.Controls.Add(Me.LabelHH)
        Me.Panel7.Controls.Add(Me.txtDatf20)
        Me.Panel7.Controls.Add(Me.txtDatf21)
        Me.Panel7.Controls.Add(Me.txtDatf22)
        Me.Panel7.Controls.Add(Me.txtDatf23)
        Me.Panel7.Controls.Add(Me.txtDatf24)
        Me.Panel7.Controls.Add(Me.LabelLeft)
        Me.Panel7.Controls.Add(Me.chkRight)
        Me.Panel7.Controls.Add(Me.chkLeft)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.txtTitle)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label40)
        Me.Panel7.Location = New System.Drawing.Point(324, 56)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(404, 424)
        Me.Panel7.TabIndex = 0
        '
        'chkUp
        '
        Me.chkUp.Location = New System.Drawing.Point(64, 272)
        Me.chkUp.Name = "chkUp"
        Me.chkUp.Size = New System.Drawing.Size(108, 20)
        Me.chkUp.TabIndex = 62
        Me.chkUp.Text = "上側に柱がある"
        '
        'LabelS25
        '
        Me.LabelS25.AutoSize = True
        Me.LabelS25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS25.Location = New System.Drawing.Point(332, 296)
        Me.LabelS25.Name = "LabelS25"
        Me.LabelS25.Size = New System.Drawing.Size(11, 14)
        Me.LabelS25.TabIndex = 68
        Me.LabelS25.Text = "r"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(308, 320)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "x"
        '
        'txtDatf219
        '
        Me.txtDatf219.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf219.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf219.Location = New System.Drawing.Point(320, 316)
        Me.txtDatf219.Name = "txtDatf219"
        Me.txtDatf219.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf219.TabIndex = 78
        Me.txtDatf219.Text = "Datf219"
        Me.txtDatf219.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf218
        '
        Me.txtDatf218.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf218.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf218.Location = New System.Drawing.Point(260, 316)
        Me.txtDatf218.Name = "txtDatf218"
        Me.txtDatf218.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf218.TabIndex = 76
        Me.txtDatf218.Text = "Datf218"
        Me.txtDatf218.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkSameCol
        '
        Me.chkSameCol.Location = New System.Drawing.Point(172, 272)
        Me.chkSameCol.Name = "chkSameCol"
        Me.chkSameCol.Size = New System.Drawing.Size(128, 20)
        Me.chkSameCol.TabIndex = 63
        Me.chkSameCol.Text = "下側の柱と同じ部材"
        '
        'LabelS24
        '
        Me.LabelS24.AutoSize = True
        Me.LabelS24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS24.Location = New System.Drawing.Point(272, 296)
        Me.LabelS24.Name = "LabelS24"
        Me.LabelS24.Size = New System.Drawing.Size(11, 14)
        Me.LabelS24.TabIndex = 67
        Me.LabelS24.Text = "r"
        '
        'LabelS23
        '
        Me.LabelS23.AutoSize = True
        Me.LabelS23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS23.Location = New System.Drawing.Point(212, 296)
        Me.LabelS23.Name = "LabelS23"
        Me.LabelS23.Size = New System.Drawing.Size(12, 14)
        Me.LabelS23.TabIndex = 66
        Me.LabelS23.Text = "t"
        '
        'LabelS22
        '
        Me.LabelS22.AutoSize = True
        Me.LabelS22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS22.Location = New System.Drawing.Point(152, 296)
        Me.LabelS22.Name = "LabelS22"
        Me.LabelS22.Size = New System.Drawing.Size(14, 14)
        Me.LabelS22.TabIndex = 65
        Me.LabelS22.Text = "B"
        '
        'LabelS21
        '
        Me.LabelS21.AutoSize = True
        Me.LabelS21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS21.Location = New System.Drawing.Point(92, 296)
        Me.LabelS21.Name = "LabelS21"
        Me.LabelS21.Size = New System.Drawing.Size(15, 14)
        Me.LabelS21.TabIndex = 64
        Me.LabelS21.Text = "H"
        '
        'LabelNL2
        '
        Me.LabelNL2.AutoSize = True
        Me.LabelNL2.Location = New System.Drawing.Point(40, 348)
        Me.LabelNL2.Name = "LabelNL2"
        Me.LabelNL2.Size = New System.Drawing.Size(29, 12)
        Me.LabelNL2.TabIndex = 81
        Me.LabelNL2.Text = "長期"
        '
        'LabelCol2
        '
        Me.LabelCol2.AutoSize = True
        Me.LabelCol2.Location = New System.Drawing.Point(12, 320)
        Me.LabelCol2.Name = "LabelCol2"
        Me.LabelCol2.Size = New System.Drawing.Size(53, 12)
        Me.LabelCol2.TabIndex = 69
        Me.LabelCol2.Text = "部材寸法"
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        Me.LabelX23.Location = New System.Drawing.Point(248, 320)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(11, 12)
        Me.LabelX23.TabIndex = 75
        Me.LabelX23.Text = "x"
        '
        'LabelX22
        '
        Me.LabelX22.AutoSize = True
        Me.LabelX22.Location = New System.Drawing.Point(188, 320)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(11, 12)
        Me.LabelX22.TabIndex = 73
        Me.LabelX22.Text = "x"
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(128, 318)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(11, 12)
        Me.LabelX21.TabIndex = 71
        Me.LabelX21.Text = "x"
        '
        'txtDatf217
        '
        Me.txtDatf217.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf217.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf217.Location = New System.Drawing.Point(200, 316)
        Me.txtDatf217.Name = "txtDatf217"
        Me.txtDatf217.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf217.TabIndex = 74
        Me.txtDatf217.Text = "Datf217"
        Me.txtDatf217.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf216
        '
        Me.txtDatf216.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf216.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf216.Location = New System.Drawing.Point(140, 316)
        Me.txtDatf216.Name = "txtDatf216"
        Me.txtDatf216.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf216.TabIndex = 72
        Me.txtDatf216.Text = "Datf216"
        Me.txtDatf216.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf215
        '
        Me.txtDatf215.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf215.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf215.Location = New System.Drawing.Point(80, 316)
        Me.txtDatf215.Name = "txtDatf215"
        Me.txtDatf215.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf215.TabIndex = 70
        Me.txtDatf215.Text = "Datf215"
        Me.txtDatf215.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKN21
        '
        Me.LabelKN21.AutoSize = True
        Me.LabelKN21.ForeColor = System.Drawing.Color.Gray
        Me.LabelKN21.Location = New System.Drawing.Point(128, 348)
        Me.LabelKN21.Name = "LabelKN21"
        Me.LabelKN21.Size = New System.Drawing.Size(19, 12)
        Me.LabelKN21.TabIndex = 83
        Me.LabelKN21.Text = "kN"
        '
        'LabelNE2
        '
        Me.LabelNE2.AutoSize = True
        Me.LabelNE2.Location = New System.Drawing.Point(152, 348)
        Me.LabelNE2.Name = "LabelNE2"
        Me.LabelNE2.Size = New System.Drawing.Size(41, 12)
        Me.LabelNE2.TabIndex = 84
        Me.LabelNE2.Text = "限界時"
        '
        'LabelKN22
        '
        Me.LabelKN22.AutoSize = True
        Me.LabelKN22.ForeColor = System.Drawing.Color.Gray
        Me.LabelKN22.Location = New System.Drawing.Point(248, 348)
        Me.LabelKN22.Name = "LabelKN22"
        Me.LabelKN22.Size = New System.Drawing.Size(19, 12)
        Me.LabelKN22.TabIndex = 86
        Me.LabelKN22.Text = "kN"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(368, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "mm"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(80, 344)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf12.TabIndex = 82
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(200, 344)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf13.TabIndex = 85
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkColMy
        '
        Me.chkColMy.AutoSize = True
        Me.chkColMy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColMy.Location = New System.Drawing.Point(200, 164)
        Me.chkColMy.Name = "chkColMy"
        Me.chkColMy.Size = New System.Drawing.Size(120, 17)
        Me.chkColMy.TabIndex = 37
        Me.chkColMy.Text = "柱の My を考慮する"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Items.AddRange(New Object() {"H 強軸回り", "H 弱軸回り", "□", "○"})
        Me.cboShape.Location = New System.Drawing.Point(96, 164)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(88, 20)
        Me.cboShape.TabIndex = 36
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(60, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "種別"
        '
        'LabelS15
        '
        Me.LabelS15.AutoSize = True
        Me.LabelS15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS15.Location = New System.Drawing.Point(332, 192)
        Me.LabelS15.Name = "LabelS15"
        Me.LabelS15.Size = New System.Drawing.Size(11, 14)
        Me.LabelS15.TabIndex = 42
        Me.LabelS15.Text = "r"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(308, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "x"
        '
        'LabelS14
        '
        Me.LabelS14.AutoSize = True
        Me.LabelS14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS14.Location = New System.Drawing.Point(272, 192)
        Me.LabelS14.Name = "LabelS14"
        Me.LabelS14.Size = New System.Drawing.Size(11, 14)
        Me.LabelS14.TabIndex = 41
        Me.LabelS14.Text = "r"
        '
        'LabelS13
        '
        Me.LabelS13.AutoSize = True
        Me.LabelS13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS13.Location = New System.Drawing.Point(212, 192)
        Me.LabelS13.Name = "LabelS13"
        Me.LabelS13.Size = New System.Drawing.Size(12, 14)
        Me.LabelS13.TabIndex = 40
        Me.LabelS13.Text = "t"
        '
        'LabelS12
        '
        Me.LabelS12.AutoSize = True
        Me.LabelS12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS12.Location = New System.Drawing.Point(152, 192)
        Me.LabelS12.Name = "LabelS12"
        Me.LabelS12.Size = New System.Drawing.Size(14, 14)
        Me.LabelS12.TabIndex = 39
        Me.LabelS12.Text = "B"
        '
        'LabelS11
        '
        Me.LabelS11.AutoSize = True
        Me.LabelS11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelS11.Location = New System.Drawing.Point(92, 192)
        Me.LabelS11.Name = "LabelS11"
        Me.LabelS11.Size = New System.Drawing.Size(15, 14)
        Me.LabelS11.TabIndex = 38
        Me.LabelS11.Text = "H"
        '
        'LabelNL1
        '
        Me.LabelNL1.AutoSize = True
        Me.LabelNL1.Location = New System.Drawing.Point(40, 244)
        Me.LabelNL1.Name = "LabelNL1"
        Me.LabelNL1.Size = New System.Drawing.Size(29, 12)
        Me.LabelNL1.TabIndex = 55
        Me.LabelNL1.Text = "長期"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 348)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "軸力"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "軸力"
        '
        'LabelCol1
        '
        Me.LabelCol1.AutoSize = True
        Me.LabelCol1.Location = New System.Drawing.Point(12, 216)
        Me.LabelCol1.Name = "LabelCol1"
        Me.LabelCol1.Size = New System.Drawing.Size(53, 12)
        Me.LabelCol1.TabIndex = 43
        Me.LabelCol1.Text = "部材寸法"
        '
        'txtDatf210
        '
        Me.txtDatf210.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf210.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf210.Location = New System.Drawing.Point(80, 212)
        Me.txtDatf210.Name = "txtDatf210"
        Me.txtDatf210.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf210.TabIndex = 44
        Me.txtDatf210.Text = "Datf210"
        Me.txtDatf210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(248, 216)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 49
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(188, 216)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 47
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(128, 216)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 45
        Me.LabelX11.Text = "x"
        '
        'txtDatf213
        '
        Me.txtDatf213.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf213.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf213.Location = New System.Drawing.Point(260, 212)
        Me.txtDatf213.Name = "txtDatf213"
        Me.txtDatf213.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf213.TabIndex = 50
        Me.txtDatf213.Text = "Datf213"
        Me.txtDatf213.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf212
        '
        Me.txtDatf212.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf212.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf212.Location = New System.Drawing.Point(200, 212)
        Me.txtDatf212.Name = "txtDatf212"
        Me.txtDatf212.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf212.TabIndex = 48
        Me.txtDatf212.Text = "Datf212"
        Me.txtDatf212.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(368, 216)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 12)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "mm"
        '
        'txtDatf211
        '
        Me.txtDatf211.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf211.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf211.Location = New System.Drawing.Point(140, 212)
        Me.txtDatf211.Name = "txtDatf211"
        Me.txtDatf211.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf211.TabIndex = 46
        Me.txtDatf211.Text = "Datf211"
        Me.txtDatf211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(80, 240)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 56
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKN11
        '
        Me.LabelKN11.AutoSize = True
        Me.LabelKN11.ForeColor = System.Drawing.Color.Gray
        Me.LabelKN11.Location = New System.Drawing.Point(128, 244)
        Me.LabelKN11.Name = "LabelKN11"
        Me.LabelKN11.Size = New System.Drawing.Size(19, 12)
        Me.LabelKN11.TabIndex = 57
        Me.LabelKN11.Text = "kN"
        '
        'LabelNE1
        '
        Me.LabelNE1.AutoSize = True
        Me.LabelNE1.Location = New System.Drawing.Point(152, 244)
        Me.LabelNE1.Name = "LabelNE1"
        Me.LabelNE1.Size = New System.Drawing.Size(41, 12)
        Me.LabelNE1.TabIndex = 58
        Me.LabelNE1.Text = "限界時"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(200, 240)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 59
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelKN12
        '
        Me.LabelKN12.AutoSize = True
        Me.LabelKN12.ForeColor = System.Drawing.Color.Gray
        Me.LabelKN12.Location = New System.Drawing.Point(248, 244)
        Me.LabelKN12.Name = "LabelKN12"
        Me.LabelKN12.Size = New System.Drawing.Size(19, 12)
        Me.LabelKN12.TabIndex = 60
        Me.LabelKN12.Text = "kN"
        '
        'txtDatf214
        '
        Me.txtDatf214.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf214.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf214.Location = New System.Drawing.Point(320, 212)
        Me.txtDatf214.Name = "txtDatf214"
        Me.txtDatf214.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf214.TabIndex = 52
        Me.txtDatf214.Text = "Datf214"
        Me.txtDatf214.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(40, 396)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(76, 22)
        Me.cboSteelMat0.TabIndex = 89
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(132, 400)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "柱"
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(160, 396)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(80, 22)
        Me.cboSteelMat1.TabIndex = 91
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 400)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 88
        Me.Label18.Text = "梁"
        '
        'chkSameBeam
        '
        Me.chkSameBeam.Location = New System.Drawing.Point(232, 60)
        Me.chkSameBeam.Name = "chkSameBeam"
        Me.chkSameBeam.Size = New System.Drawing.Size(136, 20)
        Me.chkSameBeam.TabIndex = 6
        Me.chkSameBeam.Text = "右側の梁は左側と同じ"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(308, 136)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 31
        Me.Label59.Text = "x"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(248, 136)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 29
        Me.Label58.Text = "x"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(188, 136)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 12)
        Me.Label57.TabIndex = 27
        Me.Label57.Text = "x"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(128, 136)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(11, 12)
        Me.Label56.TabIndex = 25
        Me.Label56.Text = "x"
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(80, 132)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf25.TabIndex = 24
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(140, 132)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf26.TabIndex = 26
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(200, 132)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf27.TabIndex = 28
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf28
        '
        Me.txtDatf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf28.Location = New System.Drawing.Point(260, 132)
        Me.txtDatf28.Name = "txtDatf28"
        Me.txtDatf28.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf28.TabIndex = 30
        Me.txtDatf28.Text = "Datf28"
        Me.txtDatf28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf29
        '
        Me.txtDatf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf29.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf29.Location = New System.Drawing.Point(320, 132)
        Me.txtDatf29.Name = "txtDatf29"
        Me.txtDatf29.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf29.TabIndex = 32
        Me.txtDatf29.Text = "Datf29"
        Me.txtDatf29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelRight
        '
        Me.LabelRight.AutoSize = True
        Me.LabelRight.Location = New System.Drawing.Point(12, 136)
        Me.LabelRight.Name = "LabelRight"
        Me.LabelRight.Size = New System.Drawing.Size(51, 12)
        Me.LabelRight.TabIndex = 23
        Me.LabelRight.Text = "右側の梁"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(308, 108)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(11, 12)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "x"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(248, 108)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 12)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "x"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(188, 108)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(11, 12)
        Me.Label53.TabIndex = 16
        Me.Label53.Text = "x"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(128, 108)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "x"
        '
        'LabelHR
        '
        Me.LabelHR.AutoSize = True
        Me.LabelHR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHR.Location = New System.Drawing.Point(332, 84)
        Me.LabelHR.Name = "LabelHR"
        Me.LabelHR.Size = New System.Drawing.Size(11, 14)
        Me.LabelHR.TabIndex = 11
        Me.LabelHR.Text = "r"
        '
        'LabelHTf
        '
        Me.LabelHTf.AutoSize = True
        Me.LabelHTf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHTf.Location = New System.Drawing.Point(268, 84)
        Me.LabelHTf.Name = "LabelHTf"
        Me.LabelHTf.Size = New System.Drawing.Size(16, 14)
        Me.LabelHTf.TabIndex = 10
        Me.LabelHTf.Text = "tf"
        '
        'LabelHTw
        '
        Me.LabelHTw.AutoSize = True
        Me.LabelHTw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHTw.Location = New System.Drawing.Point(208, 84)
        Me.LabelHTw.Name = "LabelHTw"
        Me.LabelHTw.Size = New System.Drawing.Size(22, 14)
        Me.LabelHTw.TabIndex = 9
        Me.LabelHTw.Text = "tw"
        '
        'LabelHB
        '
        Me.LabelHB.AutoSize = True
        Me.LabelHB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHB.Location = New System.Drawing.Point(152, 84)
        Me.LabelHB.Name = "LabelHB"
        Me.LabelHB.Size = New System.Drawing.Size(14, 14)
        Me.LabelHB.TabIndex = 8
        Me.LabelHB.Text = "B"
        '
        'LabelHH
        '
        Me.LabelHH.AutoSize = True
        Me.LabelHH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHH.Location = New System.Drawing.Point(92, 84)
        Me.LabelHH.Name = "LabelHH"
        Me.LabelHH.Size = New System.Drawing.Size(15, 14)
        Me.LabelHH.TabIndex = 7
        Me.LabelHH.Text = "H"
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(80, 104)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf20.TabIndex = 13
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(140, 104)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf21.TabIndex = 15
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(200, 104)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf22.TabIndex = 17
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(260, 104)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf23.TabIndex = 19
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(320, 104)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf24.TabIndex = 21
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLeft
        '
        Me.LabelLeft.AutoSize = True
        Me.LabelLeft.Location = New System.Drawing.Point(12, 108)
        Me.LabelLeft.Name = "LabelLeft"
        Me.LabelLeft.Size = New System.Drawing.Size(51, 12)
        Me.LabelLeft.TabIndex = 12
        Me.LabelLeft.Text = "左側の梁"
        '
        'chkRight
        '
        Me.chkRight.Location = New System.Drawing.Point(124, 60)
        Me.chkRight.Name = "chkRight"
        Me.chkRight.Size = New System.Drawing.Size(100, 20)
        Me.chkRight.TabIndex = 5
        Me.chkRight.Text = "右側に梁がある"
        '
        'chkLeft
        '
        Me.chkLeft.Location = New System.Drawing.Point(16, 60)
        Me.chkLeft.Name = "chkLeft"
        Me.chkLeft.Size = New System.Drawing.Size(100, 20)
        Me.chkLeft.TabIndex = 4
        Me.chkLeft.Text = "左側に梁がある"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(368, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(368, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "mm"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 376)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 12)
        Me.Label19.TabIndex = 87
        Me.Label19.Text = "使用材料"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 12)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "上の柱"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 12)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "下の柱"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "( H 形鋼 )"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(28, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 12)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "計算結果"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(40, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 14)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "My"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(40, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 14)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "My"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(88, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 14)
        Me.Label29.TabIndex = 66
        Me.Label29.Text = "pMy"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 490)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label20)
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

End Class
