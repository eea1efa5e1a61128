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
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.radQ1 = New System.Windows.Forms.RadioButton()
        Me.radQ0 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radType0 = New System.Windows.Forms.RadioButton()
        Me.radType1 = New System.Windows.Forms.RadioButton()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelLoad0 = New System.Windows.Forms.Panel()
        Me.LinkDelete0 = New System.Windows.Forms.LinkLabel()
        Me.lblLoad0 = New System.Windows.Forms.Label()
        Me.lblBoth0 = New System.Windows.Forms.Label()
        Me.lblName0 = New System.Windows.Forms.Label()
        Me.lblExp0 = New System.Windows.Forms.Label()
        Me.LinkEdit0 = New System.Windows.Forms.LinkLabel()
        Me.lblInp20_3 = New System.Windows.Forms.Label()
        Me.lblInp20_4 = New System.Windows.Forms.Label()
        Me.lblInp20_2 = New System.Windows.Forms.Label()
        Me.lblInp20_1 = New System.Windows.Forms.Label()
        Me.lblInp20_0 = New System.Windows.Forms.Label()
        Me.lblInp10_4 = New System.Windows.Forms.Label()
        Me.lblInp10_3 = New System.Windows.Forms.Label()
        Me.lblInp10_2 = New System.Windows.Forms.Label()
        Me.lblInp10_1 = New System.Windows.Forms.Label()
        Me.lblInp10_0 = New System.Windows.Forms.Label()
        Me.picLoad0 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PanelLoad4 = New System.Windows.Forms.Panel()
        Me.lblLoad4 = New System.Windows.Forms.Label()
        Me.LinkDelete4 = New System.Windows.Forms.LinkLabel()
        Me.lblBoth4 = New System.Windows.Forms.Label()
        Me.lblName4 = New System.Windows.Forms.Label()
        Me.lblExp4 = New System.Windows.Forms.Label()
        Me.LinkEdit4 = New System.Windows.Forms.LinkLabel()
        Me.lblInp24_3 = New System.Windows.Forms.Label()
        Me.lblInp24_4 = New System.Windows.Forms.Label()
        Me.lblInp24_2 = New System.Windows.Forms.Label()
        Me.lblInp24_1 = New System.Windows.Forms.Label()
        Me.lblInp24_0 = New System.Windows.Forms.Label()
        Me.lblInp14_4 = New System.Windows.Forms.Label()
        Me.lblInp14_3 = New System.Windows.Forms.Label()
        Me.lblInp14_2 = New System.Windows.Forms.Label()
        Me.lblInp14_1 = New System.Windows.Forms.Label()
        Me.lblInp14_0 = New System.Windows.Forms.Label()
        Me.picLoad4 = New System.Windows.Forms.PictureBox()
        Me.PanelLoad3 = New System.Windows.Forms.Panel()
        Me.lblLoad3 = New System.Windows.Forms.Label()
        Me.LinkDelete3 = New System.Windows.Forms.LinkLabel()
        Me.lblBoth3 = New System.Windows.Forms.Label()
        Me.lblName3 = New System.Windows.Forms.Label()
        Me.lblExp3 = New System.Windows.Forms.Label()
        Me.LinkEdit3 = New System.Windows.Forms.LinkLabel()
        Me.lblInp23_3 = New System.Windows.Forms.Label()
        Me.lblInp23_4 = New System.Windows.Forms.Label()
        Me.lblInp23_2 = New System.Windows.Forms.Label()
        Me.lblInp23_1 = New System.Windows.Forms.Label()
        Me.lblInp23_0 = New System.Windows.Forms.Label()
        Me.lblInp13_4 = New System.Windows.Forms.Label()
        Me.lblInp13_3 = New System.Windows.Forms.Label()
        Me.lblInp13_2 = New System.Windows.Forms.Label()
        Me.lblInp13_1 = New System.Windows.Forms.Label()
        Me.lblInp13_0 = New System.Windows.Forms.Label()
        Me.picLoad3 = New System.Windows.Forms.PictureBox()
        Me.PanelLoad2 = New System.Windows.Forms.Panel()
        Me.lblLoad2 = New System.Windows.Forms.Label()
        Me.LinkDelete2 = New System.Windows.Forms.LinkLabel()
        Me.lblBoth2 = New System.Windows.Forms.Label()
        Me.lblName2 = New System.Windows.Forms.Label()
        Me.lblExp2 = New System.Windows.Forms.Label()
        Me.LinkEdit2 = New System.Windows.Forms.LinkLabel()
        Me.lblInp22_3 = New System.Windows.Forms.Label()
        Me.lblInp22_4 = New System.Windows.Forms.Label()
        Me.lblInp22_2 = New System.Windows.Forms.Label()
        Me.lblInp22_1 = New System.Windows.Forms.Label()
        Me.lblInp22_0 = New System.Windows.Forms.Label()
        Me.lblInp12_4 = New System.Windows.Forms.Label()
        Me.lblInp12_3 = New System.Windows.Forms.Label()
        Me.lblInp12_2 = New System.Windows.Forms.Label()
        Me.lblInp12_1 = New System.Windows.Forms.Label()
        Me.lblInp12_0 = New System.Windows.Forms.Label()
        Me.picLoad2 = New System.Windows.Forms.PictureBox()
        Me.PanelLoad1 = New System.Windows.Forms.Panel()
        Me.LinkDelete1 = New System.Windows.Forms.LinkLabel()
        Me.lblLoad1 = New System.Windows.Forms.Label()
        Me.lblBoth1 = New System.Windows.Forms.Label()
        Me.lblName1 = New System.Windows.Forms.Label()
        Me.lblExp1 = New System.Windows.Forms.Label()
        Me.LinkEdit1 = New System.Windows.Forms.LinkLabel()
        Me.lblInp21_3 = New System.Windows.Forms.Label()
        Me.lblInp21_4 = New System.Windows.Forms.Label()
        Me.lblInp21_2 = New System.Windows.Forms.Label()
        Me.lblInp21_1 = New System.Windows.Forms.Label()
        Me.lblInp21_0 = New System.Windows.Forms.Label()
        Me.lblInp11_4 = New System.Windows.Forms.Label()
        Me.lblInp11_3 = New System.Windows.Forms.Label()
        Me.lblInp11_2 = New System.Windows.Forms.Label()
        Me.lblInp11_1 = New System.Windows.Forms.Label()
        Me.lblInp11_0 = New System.Windows.Forms.Label()
        Me.picLoad1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelLoad0.SuspendLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.PanelLoad4.SuspendLayout()
        CType(Me.picLoad4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad3.SuspendLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad2.SuspendLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad1.SuspendLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblThisData.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblDataNum.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.btnPutData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPutData.Image = CType(resources.GetObject("btnPutData.Image"), System.Drawing.Image)
        Me.btnPutData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPutData.Name = "btnPutData"
        Me.btnPutData.Size = New System.Drawing.Size(53, 24)
        Me.btnPutData.Text = "確定"
        '
        'btnCalc
        '
        Me.btnCalc.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblWarning.Location = New System.Drawing.Point(488, 476)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(228, 16)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(452, 476)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label18)
        Me.PanelResult.Controls.Add(Me.Label17)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.Label11)
        Me.PanelResult.Controls.Add(Me.Label15)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label2)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label26)
        Me.PanelResult.Controls.Add(Me.Label19)
        Me.PanelResult.Controls.Add(Me.Label9)
        Me.PanelResult.Controls.Add(Me.Label3)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(440, 260)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(280, 208)
        Me.PanelResult.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(64, 134)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 13)
        Me.Label28.TabIndex = 76
        Me.Label28.Text = "( E・I・y )"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(120, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 75
        Me.Label18.Text = "中央部"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(12, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 12)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "たわみ量"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(108, 184)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 73
        Me.Label25.Text = "発生位置"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(108, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "発生位置"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 12)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "単純梁に生じる曲げの最大値"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(120, 160)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "最大値"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(180, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "右端"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(180, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "右端"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(76, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "左端"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(76, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "左端"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(12, 36)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 14)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Q"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(12, 60)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 14)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "Mo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 14)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "C"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(36, 38)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "kN"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(168, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "m"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(168, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "m"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(168, 160)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 12)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "kN･m3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(168, 136)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 12)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "kN･m3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(168, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "kN･m"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(36, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "kN･m"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(36, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(33, 12)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "kN･m"
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf9.Location = New System.Drawing.Point(216, 180)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(52, 16)
        Me.lblResf9.TabIndex = 19
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf8.Location = New System.Drawing.Point(216, 156)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(52, 16)
        Me.lblResf8.TabIndex = 19
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf7.Location = New System.Drawing.Point(216, 132)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(52, 16)
        Me.lblResf7.TabIndex = 19
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf6.Location = New System.Drawing.Point(216, 108)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(52, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf5.Location = New System.Drawing.Point(216, 84)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(52, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf4.Location = New System.Drawing.Point(216, 36)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(52, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf3.Location = New System.Drawing.Point(112, 36)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(52, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf2.Location = New System.Drawing.Point(112, 60)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(52, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf1.Location = New System.Drawing.Point(216, 12)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(52, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResf0.Location = New System.Drawing.Point(112, 12)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(52, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radQ1)
        Me.Panel3.Controls.Add(Me.radQ0)
        Me.Panel3.Location = New System.Drawing.Point(72, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 24)
        Me.Panel3.TabIndex = 11
        '
        'radQ1
        '
        Me.radQ1.AutoSize = True
        Me.radQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radQ1.Location = New System.Drawing.Point(88, 4)
        Me.radQ1.Name = "radQ1"
        Me.radQ1.Size = New System.Drawing.Size(105, 16)
        Me.radQ1.TabIndex = 1
        Me.radQ1.Text = "両端固定梁の値"
        Me.radQ1.UseVisualStyleBackColor = True
        '
        'radQ0
        '
        Me.radQ0.AutoSize = True
        Me.radQ0.Checked = True
        Me.radQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radQ0.Location = New System.Drawing.Point(4, 4)
        Me.radQ0.Name = "radQ0"
        Me.radQ0.Size = New System.Drawing.Size(81, 16)
        Me.radQ0.TabIndex = 0
        Me.radQ0.TabStop = True
        Me.radQ0.Text = "単純梁の値"
        Me.radQ0.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radType0)
        Me.Panel2.Controls.Add(Me.radType1)
        Me.Panel2.Location = New System.Drawing.Point(72, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 24)
        Me.Panel2.TabIndex = 9
        '
        'radType0
        '
        Me.radType0.Checked = True
        Me.radType0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radType0.Location = New System.Drawing.Point(4, 4)
        Me.radType0.Name = "radType0"
        Me.radType0.Size = New System.Drawing.Size(52, 16)
        Me.radType0.TabIndex = 0
        Me.radType0.TabStop = True
        Me.radType0.Text = "一般"
        '
        'radType1
        '
        Me.radType1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radType1.Location = New System.Drawing.Point(60, 4)
        Me.radType1.Name = "radType1"
        Me.radType1.Size = New System.Drawing.Size(64, 16)
        Me.radType1.TabIndex = 1
        Me.radType1.Text = "片持梁"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(220, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(12, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "表題"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "梁の種別"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Q の計算"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(244, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "kN/m"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(104, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "m"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(188, 40)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf11.TabIndex = 6
        Me.txtDatf11.Text = "Datf11"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(48, 40)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf10"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf1.Location = New System.Drawing.Point(132, 44)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(51, 12)
        Me.lblDatf1.TabIndex = 5
        Me.lblDatf1.Text = "梁の自重"
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatf0.Location = New System.Drawing.Point(24, 44)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(13, 14)
        Me.lblDatf0.TabIndex = 2
        Me.lblDatf0.Text = "L"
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
        Me.LinkDelete0.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete0.Name = "LinkDelete0"
        Me.LinkDelete0.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete0.TabIndex = 25
        Me.LinkDelete0.TabStop = True
        Me.LinkDelete0.Tag = "0"
        Me.LinkDelete0.Text = "削除"
        '
        'lblLoad0
        '
        Me.lblLoad0.AutoSize = True
        Me.lblLoad0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad0.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad0.Name = "lblLoad0"
        Me.lblLoad0.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad0.TabIndex = 24
        Me.lblLoad0.Text = "荷重形1"
        '
        'lblBoth0
        '
        Me.lblBoth0.AutoSize = True
        Me.lblBoth0.BackColor = System.Drawing.Color.White
        Me.lblBoth0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth0.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth0.Name = "lblBoth0"
        Me.lblBoth0.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth0.TabIndex = 23
        Me.lblBoth0.Text = "片側"
        '
        'lblName0
        '
        Me.lblName0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblExp0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.LinkEdit0.TabIndex = 20
        Me.LinkEdit0.TabStop = True
        Me.LinkEdit0.Tag = "0"
        Me.LinkEdit0.Text = "編集"
        '
        'lblInp20_3
        '
        Me.lblInp20_3.AutoSize = True
        Me.lblInp20_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp20_3.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp20_4.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp20_2.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp20_1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp20_0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp10_4.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp10_3.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp10_2.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp10_1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp10_0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Panel6.Controls.Add(Me.PanelLoad4)
        Me.Panel6.Controls.Add(Me.PanelLoad3)
        Me.Panel6.Controls.Add(Me.PanelLoad2)
        Me.Panel6.Controls.Add(Me.PanelLoad1)
        Me.Panel6.Controls.Add(Me.PanelLoad0)
        Me.Panel6.Location = New System.Drawing.Point(12, 84)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(408, 420)
        Me.Panel6.TabIndex = 4
        '
        'PanelLoad4
        '
        Me.PanelLoad4.Controls.Add(Me.lblLoad4)
        Me.PanelLoad4.Controls.Add(Me.LinkDelete4)
        Me.PanelLoad4.Controls.Add(Me.lblBoth4)
        Me.PanelLoad4.Controls.Add(Me.lblName4)
        Me.PanelLoad4.Controls.Add(Me.lblExp4)
        Me.PanelLoad4.Controls.Add(Me.LinkEdit4)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_3)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_4)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_2)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_1)
        Me.PanelLoad4.Controls.Add(Me.lblInp24_0)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_4)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_3)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_2)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_1)
        Me.PanelLoad4.Controls.Add(Me.lblInp14_0)
        Me.PanelLoad4.Controls.Add(Me.picLoad4)
        Me.PanelLoad4.Location = New System.Drawing.Point(4, 316)
        Me.PanelLoad4.Name = "PanelLoad4"
        Me.PanelLoad4.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad4.TabIndex = 47
        '
        'lblLoad4
        '
        Me.lblLoad4.AutoSize = True
        Me.lblLoad4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad4.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad4.Name = "lblLoad4"
        Me.lblLoad4.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad4.TabIndex = 27
        Me.lblLoad4.Text = "荷重形5"
        '
        'LinkDelete4
        '
        Me.LinkDelete4.AutoSize = True
        Me.LinkDelete4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete4.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete4.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete4.Name = "LinkDelete4"
        Me.LinkDelete4.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete4.TabIndex = 26
        Me.LinkDelete4.TabStop = True
        Me.LinkDelete4.Tag = "4"
        Me.LinkDelete4.Text = "削除"
        '
        'lblBoth4
        '
        Me.lblBoth4.AutoSize = True
        Me.lblBoth4.BackColor = System.Drawing.Color.White
        Me.lblBoth4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth4.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth4.Name = "lblBoth4"
        Me.lblBoth4.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth4.TabIndex = 23
        Me.lblBoth4.Text = "片側"
        '
        'lblName4
        '
        Me.lblName4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName4.Location = New System.Drawing.Point(48, 130)
        Me.lblName4.Name = "lblName4"
        Me.lblName4.Size = New System.Drawing.Size(128, 16)
        Me.lblName4.TabIndex = 22
        Me.lblName4.Text = "0"
        '
        'lblExp4
        '
        Me.lblExp4.AutoSize = True
        Me.lblExp4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp4.Location = New System.Drawing.Point(8, 130)
        Me.lblExp4.Name = "lblExp4"
        Me.lblExp4.Size = New System.Drawing.Size(40, 13)
        Me.lblExp4.TabIndex = 21
        Me.lblExp4.Text = "説明 ："
        '
        'LinkEdit4
        '
        Me.LinkEdit4.AutoSize = True
        Me.LinkEdit4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkEdit4.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkEdit4.Location = New System.Drawing.Point(72, 4)
        Me.LinkEdit4.Name = "LinkEdit4"
        Me.LinkEdit4.Size = New System.Drawing.Size(29, 12)
        Me.LinkEdit4.TabIndex = 20
        Me.LinkEdit4.TabStop = True
        Me.LinkEdit4.Tag = "4"
        Me.LinkEdit4.Text = "編集"
        '
        'lblInp24_3
        '
        Me.lblInp24_3.AutoSize = True
        Me.lblInp24_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp24_3.Name = "lblInp24_3"
        Me.lblInp24_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_3.TabIndex = 19
        Me.lblInp24_3.Text = "3"
        '
        'lblInp24_4
        '
        Me.lblInp24_4.AutoSize = True
        Me.lblInp24_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp24_4.Name = "lblInp24_4"
        Me.lblInp24_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_4.TabIndex = 19
        Me.lblInp24_4.Text = "4"
        '
        'lblInp24_2
        '
        Me.lblInp24_2.AutoSize = True
        Me.lblInp24_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp24_2.Name = "lblInp24_2"
        Me.lblInp24_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_2.TabIndex = 19
        Me.lblInp24_2.Text = "2"
        '
        'lblInp24_1
        '
        Me.lblInp24_1.AutoSize = True
        Me.lblInp24_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp24_1.Name = "lblInp24_1"
        Me.lblInp24_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_1.TabIndex = 19
        Me.lblInp24_1.Text = "1"
        '
        'lblInp24_0
        '
        Me.lblInp24_0.AutoSize = True
        Me.lblInp24_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp24_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp24_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp24_0.Name = "lblInp24_0"
        Me.lblInp24_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp24_0.TabIndex = 19
        Me.lblInp24_0.Text = "0"
        '
        'lblInp14_4
        '
        Me.lblInp14_4.AutoSize = True
        Me.lblInp14_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp14_4.Name = "lblInp14_4"
        Me.lblInp14_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_4.TabIndex = 18
        Me.lblInp14_4.Text = "14"
        '
        'lblInp14_3
        '
        Me.lblInp14_3.AutoSize = True
        Me.lblInp14_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp14_3.Name = "lblInp14_3"
        Me.lblInp14_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_3.TabIndex = 17
        Me.lblInp14_3.Text = "13"
        '
        'lblInp14_2
        '
        Me.lblInp14_2.AutoSize = True
        Me.lblInp14_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp14_2.Name = "lblInp14_2"
        Me.lblInp14_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_2.TabIndex = 16
        Me.lblInp14_2.Text = "12"
        '
        'lblInp14_1
        '
        Me.lblInp14_1.AutoSize = True
        Me.lblInp14_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp14_1.Name = "lblInp14_1"
        Me.lblInp14_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_1.TabIndex = 15
        Me.lblInp14_1.Text = "11"
        '
        'lblInp14_0
        '
        Me.lblInp14_0.AutoSize = True
        Me.lblInp14_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp14_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp14_0.Name = "lblInp14_0"
        Me.lblInp14_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp14_0.TabIndex = 14
        Me.lblInp14_0.Text = "10"
        '
        'picLoad4
        '
        Me.picLoad4.Location = New System.Drawing.Point(4, 24)
        Me.picLoad4.Name = "picLoad4"
        Me.picLoad4.Size = New System.Drawing.Size(100, 100)
        Me.picLoad4.TabIndex = 0
        Me.picLoad4.TabStop = False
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
        Me.PanelLoad3.TabIndex = 46
        '
        'lblLoad3
        '
        Me.lblLoad3.AutoSize = True
        Me.lblLoad3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad3.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad3.Name = "lblLoad3"
        Me.lblLoad3.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad3.TabIndex = 27
        Me.lblLoad3.Text = "荷重形4"
        '
        'LinkDelete3
        '
        Me.LinkDelete3.AutoSize = True
        Me.LinkDelete3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete3.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete3.Location = New System.Drawing.Point(116, 4)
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
        Me.LinkEdit3.Location = New System.Drawing.Point(72, 4)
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
        Me.PanelLoad2.Location = New System.Drawing.Point(4, 160)
        Me.PanelLoad2.Name = "PanelLoad2"
        Me.PanelLoad2.Size = New System.Drawing.Size(180, 152)
        Me.PanelLoad2.TabIndex = 45
        '
        'lblLoad2
        '
        Me.lblLoad2.AutoSize = True
        Me.lblLoad2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad2.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad2.Name = "lblLoad2"
        Me.lblLoad2.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad2.TabIndex = 27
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
        Me.LinkDelete2.TabIndex = 26
        Me.LinkDelete2.TabStop = True
        Me.LinkDelete2.Tag = "2"
        Me.LinkDelete2.Text = "削除"
        '
        'lblBoth2
        '
        Me.lblBoth2.AutoSize = True
        Me.lblBoth2.BackColor = System.Drawing.Color.White
        Me.lblBoth2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth2.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth2.Name = "lblBoth2"
        Me.lblBoth2.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth2.TabIndex = 23
        Me.lblBoth2.Text = "片側"
        '
        'lblName2
        '
        Me.lblName2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName2.Location = New System.Drawing.Point(48, 130)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(128, 16)
        Me.lblName2.TabIndex = 22
        Me.lblName2.Text = "0"
        '
        'lblExp2
        '
        Me.lblExp2.AutoSize = True
        Me.lblExp2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExp2.Location = New System.Drawing.Point(8, 130)
        Me.lblExp2.Name = "lblExp2"
        Me.lblExp2.Size = New System.Drawing.Size(40, 13)
        Me.lblExp2.TabIndex = 21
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
        Me.LinkEdit2.TabIndex = 20
        Me.LinkEdit2.TabStop = True
        Me.LinkEdit2.Tag = "2"
        Me.LinkEdit2.Text = "編集"
        '
        'lblInp22_3
        '
        Me.lblInp22_3.AutoSize = True
        Me.lblInp22_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_3.Location = New System.Drawing.Point(136, 84)
        Me.lblInp22_3.Name = "lblInp22_3"
        Me.lblInp22_3.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_3.TabIndex = 19
        Me.lblInp22_3.Text = "3"
        '
        'lblInp22_4
        '
        Me.lblInp22_4.AutoSize = True
        Me.lblInp22_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_4.Location = New System.Drawing.Point(136, 104)
        Me.lblInp22_4.Name = "lblInp22_4"
        Me.lblInp22_4.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_4.TabIndex = 19
        Me.lblInp22_4.Text = "4"
        '
        'lblInp22_2
        '
        Me.lblInp22_2.AutoSize = True
        Me.lblInp22_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_2.Location = New System.Drawing.Point(136, 64)
        Me.lblInp22_2.Name = "lblInp22_2"
        Me.lblInp22_2.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_2.TabIndex = 19
        Me.lblInp22_2.Text = "2"
        '
        'lblInp22_1
        '
        Me.lblInp22_1.AutoSize = True
        Me.lblInp22_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_1.Location = New System.Drawing.Point(136, 44)
        Me.lblInp22_1.Name = "lblInp22_1"
        Me.lblInp22_1.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_1.TabIndex = 19
        Me.lblInp22_1.Text = "1"
        '
        'lblInp22_0
        '
        Me.lblInp22_0.AutoSize = True
        Me.lblInp22_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp22_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp22_0.Location = New System.Drawing.Point(136, 24)
        Me.lblInp22_0.Name = "lblInp22_0"
        Me.lblInp22_0.Size = New System.Drawing.Size(13, 13)
        Me.lblInp22_0.TabIndex = 19
        Me.lblInp22_0.Text = "0"
        '
        'lblInp12_4
        '
        Me.lblInp12_4.AutoSize = True
        Me.lblInp12_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_4.Location = New System.Drawing.Point(112, 104)
        Me.lblInp12_4.Name = "lblInp12_4"
        Me.lblInp12_4.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_4.TabIndex = 18
        Me.lblInp12_4.Text = "14"
        '
        'lblInp12_3
        '
        Me.lblInp12_3.AutoSize = True
        Me.lblInp12_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_3.Location = New System.Drawing.Point(112, 84)
        Me.lblInp12_3.Name = "lblInp12_3"
        Me.lblInp12_3.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_3.TabIndex = 17
        Me.lblInp12_3.Text = "13"
        '
        'lblInp12_2
        '
        Me.lblInp12_2.AutoSize = True
        Me.lblInp12_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_2.Location = New System.Drawing.Point(112, 64)
        Me.lblInp12_2.Name = "lblInp12_2"
        Me.lblInp12_2.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_2.TabIndex = 16
        Me.lblInp12_2.Text = "12"
        '
        'lblInp12_1
        '
        Me.lblInp12_1.AutoSize = True
        Me.lblInp12_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_1.Location = New System.Drawing.Point(112, 44)
        Me.lblInp12_1.Name = "lblInp12_1"
        Me.lblInp12_1.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_1.TabIndex = 15
        Me.lblInp12_1.Text = "11"
        '
        'lblInp12_0
        '
        Me.lblInp12_0.AutoSize = True
        Me.lblInp12_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInp12_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp12_0.Name = "lblInp12_0"
        Me.lblInp12_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_0.TabIndex = 14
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
        Me.PanelLoad1.TabIndex = 44
        '
        'LinkDelete1
        '
        Me.LinkDelete1.AutoSize = True
        Me.LinkDelete1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDelete1.Location = New System.Drawing.Point(116, 4)
        Me.LinkDelete1.Name = "LinkDelete1"
        Me.LinkDelete1.Size = New System.Drawing.Size(29, 12)
        Me.LinkDelete1.TabIndex = 26
        Me.LinkDelete1.TabStop = True
        Me.LinkDelete1.Tag = "1"
        Me.LinkDelete1.Text = "削除"
        '
        'lblLoad1
        '
        Me.lblLoad1.AutoSize = True
        Me.lblLoad1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoad1.Location = New System.Drawing.Point(8, 4)
        Me.lblLoad1.Name = "lblLoad1"
        Me.lblLoad1.Size = New System.Drawing.Size(53, 13)
        Me.lblLoad1.TabIndex = 24
        Me.lblLoad1.Text = "荷重形2"
        '
        'lblBoth1
        '
        Me.lblBoth1.AutoSize = True
        Me.lblBoth1.BackColor = System.Drawing.Color.White
        Me.lblBoth1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBoth1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoth1.Location = New System.Drawing.Point(70, 30)
        Me.lblBoth1.Name = "lblBoth1"
        Me.lblBoth1.Size = New System.Drawing.Size(29, 12)
        Me.lblBoth1.TabIndex = 23
        Me.lblBoth1.Text = "片側"
        '
        'lblName1
        '
        Me.lblName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblExp1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.LinkEdit1.TabIndex = 20
        Me.LinkEdit1.TabStop = True
        Me.LinkEdit1.Tag = "1"
        Me.LinkEdit1.Text = "編集"
        '
        'lblInp21_3
        '
        Me.lblInp21_3.AutoSize = True
        Me.lblInp21_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp21_3.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp21_4.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp21_2.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp21_1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp21_0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp11_4.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp11_3.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp11_2.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp11_1.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.lblInp11_0.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(24, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "荷重形の編集"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(116, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(260, 12)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "単位  A, B, C, D ： m.  P, P1, P2 ： kN.  w ： kN/m2"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.txtTitle)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblDatf0)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.lblDatf1)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.txtDatf12)
        Me.Panel4.Controls.Add(Me.txtDatf10)
        Me.Panel4.Controls.Add(Me.txtDatf13)
        Me.Panel4.Controls.Add(Me.txtDatf11)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Location = New System.Drawing.Point(436, 60)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(288, 176)
        Me.Panel4.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(244, 124)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(33, 12)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "kN･m"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(152, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "右端"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(152, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "左端"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "たわみ量計算時の曲げ戻し"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(188, 120)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf12.TabIndex = 14
        Me.txtDatf12.Text = "Datf12"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(188, 148)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf13.TabIndex = 17
        Me.txtDatf13.Text = "Datf13"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(448, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "計算結果"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 515)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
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
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelLoad0.ResumeLayout(False)
        Me.PanelLoad0.PerformLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.PanelLoad4.ResumeLayout(False)
        Me.PanelLoad4.PerformLayout()
        CType(Me.picLoad4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad3.ResumeLayout(False)
        Me.PanelLoad3.PerformLayout()
        CType(Me.picLoad3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad2.ResumeLayout(False)
        Me.PanelLoad2.PerformLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad1.ResumeLayout(False)
        Me.PanelLoad1.PerformLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
