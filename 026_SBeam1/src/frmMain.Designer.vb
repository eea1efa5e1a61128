Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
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
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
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
        Me.TabInp = New System.Windows.Forms.TabControl
        Me.TabPageInp1 = New System.Windows.Forms.TabPage
        Me.chkFb = New System.Windows.Forms.CheckBox
        Me.chkZakutsu2 = New System.Windows.Forms.CheckBox
        Me.chkMasatsu = New System.Windows.Forms.CheckBox
        Me.chkJiju = New System.Windows.Forms.CheckBox
        Me.chkZakutsu1 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radM1 = New System.Windows.Forms.RadioButton
        Me.radM0 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radLoad1 = New System.Windows.Forms.RadioButton
        Me.radLoad0 = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radType2 = New System.Windows.Forms.RadioButton
        Me.radType1 = New System.Windows.Forms.RadioButton
        Me.radType0 = New System.Windows.Forms.RadioButton
        Me.cboSteelMat = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDatf11 = New System.Windows.Forms.TextBox
        Me.LabelLb = New System.Windows.Forms.Label
        Me.LabelM = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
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
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chkStress = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.LabelM0 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDatf33 = New System.Windows.Forms.TextBox
        Me.txtDatf12 = New System.Windows.Forms.TextBox
        Me.txtDatf32 = New System.Windows.Forms.TextBox
        Me.LabelTheta = New System.Windows.Forms.Label
        Me.txtDatf31 = New System.Windows.Forms.TextBox
        Me.LabelL = New System.Windows.Forms.Label
        Me.txtDatf30 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDatf10 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboShape = New System.Windows.Forms.ComboBox
        Me.TabPageInp2 = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSvf11 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.lblSvf14 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lblSvf11 = New System.Windows.Forms.Label
        Me.radHifuku2 = New System.Windows.Forms.RadioButton
        Me.ImgHifuku = New System.Windows.Forms.ImageList(Me.components)
        Me.radHifuku1 = New System.Windows.Forms.RadioButton
        Me.txtSvf14 = New System.Windows.Forms.TextBox
        Me.radHifuku0 = New System.Windows.Forms.RadioButton
        Me.txtSvf13 = New System.Windows.Forms.TextBox
        Me.lblSvf13 = New System.Windows.Forms.Label
        Me.TabPageInp3 = New System.Windows.Forms.TabPage
        Me.chkGosei = New System.Windows.Forms.CheckBox
        Me.PanelGosei = New System.Windows.Forms.Panel
        Me.chkStad = New System.Windows.Forms.CheckBox
        Me.LabelB = New System.Windows.Forms.Label
        Me.PicGosei = New System.Windows.Forms.PictureBox
        Me.txtStad = New System.Windows.Forms.TextBox
        Me.LabelT = New System.Windows.Forms.Label
        Me.LabelTD = New System.Windows.Forms.Label
        Me.txtDatf16 = New System.Windows.Forms.TextBox
        Me.LabelStad = New System.Windows.Forms.Label
        Me.txtDatf17 = New System.Windows.Forms.TextBox
        Me.txtDatf18 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtFc = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LabelFc = New System.Windows.Forms.Label
        Me.TabPageInp5 = New System.Windows.Forms.TabPage
        Me.PanelHogo = New System.Windows.Forms.Panel
        Me.chkGusset = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.cboHogo1 = New System.Windows.Forms.ComboBox
        Me.LabelHogo18 = New System.Windows.Forms.Label
        Me.LabelHogo3 = New System.Windows.Forms.Label
        Me.chkHogo3 = New System.Windows.Forms.CheckBox
        Me.chkHogo2 = New System.Windows.Forms.CheckBox
        Me.cboHogo2 = New System.Windows.Forms.ComboBox
        Me.LabelHogo20 = New System.Windows.Forms.Label
        Me.LabelHogo19 = New System.Windows.Forms.Label
        Me.LabelHogo11 = New System.Windows.Forms.Label
        Me.chkDouble = New System.Windows.Forms.CheckBox
        Me.txtHogo5 = New System.Windows.Forms.TextBox
        Me.cboHogo3 = New System.Windows.Forms.ComboBox
        Me.LabelHogo12 = New System.Windows.Forms.Label
        Me.txtSvf15 = New System.Windows.Forms.TextBox
        Me.LabelHogo13 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.cboHogo4 = New System.Windows.Forms.ComboBox
        Me.LabelHogo10 = New System.Windows.Forms.Label
        Me.LabelHogo14 = New System.Windows.Forms.Label
        Me.LabelHogo9 = New System.Windows.Forms.Label
        Me.txtHogo7 = New System.Windows.Forms.TextBox
        Me.txtHogo6 = New System.Windows.Forms.TextBox
        Me.LabelHogo8 = New System.Windows.Forms.Label
        Me.LabelHogo15 = New System.Windows.Forms.Label
        Me.LabelHogo7 = New System.Windows.Forms.Label
        Me.LabelHogo16 = New System.Windows.Forms.Label
        Me.LabelHogo6 = New System.Windows.Forms.Label
        Me.LabelHogo17 = New System.Windows.Forms.Label
        Me.txtHogo4 = New System.Windows.Forms.TextBox
        Me.LabelHogo5 = New System.Windows.Forms.Label
        Me.txtHogo3 = New System.Windows.Forms.TextBox
        Me.txtHogo1 = New System.Windows.Forms.TextBox
        Me.txtHogo2 = New System.Windows.Forms.TextBox
        Me.chkHogo1 = New System.Windows.Forms.CheckBox
        Me.LinkAllMemb = New System.Windows.Forms.LinkLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.PanelLoad0.SuspendLayout()
        CType(Me.picLoad0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.PanelLoad2.SuspendLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLoad1.SuspendLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInp.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
        Me.TabPageInp3.SuspendLayout()
        Me.PanelGosei.SuspendLayout()
        CType(Me.PicGosei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp5.SuspendLayout()
        Me.PanelHogo.SuspendLayout()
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
        Me.lblWarning.Location = New System.Drawing.Point(64, 528)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(324, 16)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 528)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.Label12)
        Me.PanelResult.Controls.Add(Me.Label84)
        Me.PanelResult.Controls.Add(Me.Label83)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label11)
        Me.PanelResult.Controls.Add(Me.Label77)
        Me.PanelResult.Controls.Add(Me.Label76)
        Me.PanelResult.Controls.Add(Me.Label72)
        Me.PanelResult.Controls.Add(Me.Label63)
        Me.PanelResult.Controls.Add(Me.Label75)
        Me.PanelResult.Controls.Add(Me.Label10)
        Me.PanelResult.Controls.Add(Me.Label4)
        Me.PanelResult.Controls.Add(Me.Label79)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label58)
        Me.PanelResult.Controls.Add(Me.Label65)
        Me.PanelResult.Controls.Add(Me.Label68)
        Me.PanelResult.Controls.Add(Me.Label55)
        Me.PanelResult.Controls.Add(Me.Label54)
        Me.PanelResult.Controls.Add(Me.Label2)
        Me.PanelResult.Controls.Add(Me.Label74)
        Me.PanelResult.Controls.Add(Me.Label64)
        Me.PanelResult.Controls.Add(Me.Label47)
        Me.PanelResult.Controls.Add(Me.Label53)
        Me.PanelResult.Controls.Add(Me.Label46)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.Label32)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label73)
        Me.PanelResult.Controls.Add(Me.Label78)
        Me.PanelResult.Controls.Add(Me.Label80)
        Me.PanelResult.Controls.Add(Me.Label9)
        Me.PanelResult.Controls.Add(Me.Label3)
        Me.PanelResult.Controls.Add(Me.Label51)
        Me.PanelResult.Controls.Add(Me.Label66)
        Me.PanelResult.Controls.Add(Me.Label70)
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
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(12, 296)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(388, 224)
        Me.PanelResult.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(123, 12)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "横補剛材としての検証"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Location = New System.Drawing.Point(302, 180)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(20, 14)
        Me.Label84.TabIndex = 73
        Me.Label84.Text = "δc"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(302, 160)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 14)
        Me.Label83.TabIndex = 73
        Me.Label83.Text = "δm"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(284, 32)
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
        Me.Label11.Location = New System.Drawing.Point(284, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 14)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "δ / L"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(208, 180)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(41, 12)
        Me.Label77.TabIndex = 73
        Me.Label77.Text = "必要値"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(220, 160)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(14, 14)
        Me.Label76.TabIndex = 73
        Me.Label76.Text = "K"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(208, 140)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 12)
        Me.Label72.TabIndex = 73
        Me.Label72.Text = "剛性"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(124, 160)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(32, 14)
        Me.Label63.TabIndex = 73
        Me.Label63.Text = "M+N"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(124, 140)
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
        Me.Label10.Location = New System.Drawing.Point(196, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "検定比"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(120, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "許容応力度"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(304, 140)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(41, 12)
        Me.Label79.TabIndex = 73
        Me.Label79.Text = "変位量"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(284, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 73
        Me.Label48.Text = "変位量"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(8, 158)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(28, 14)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "⊿M"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(16, 178)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(14, 14)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "e"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(132, 180)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(16, 14)
        Me.Label68.TabIndex = 72
        Me.Label68.Text = "Q"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(204, 72)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 14)
        Me.Label55.TabIndex = 72
        Me.Label55.Text = "Q"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(200, 52)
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
        Me.Label2.Location = New System.Drawing.Point(204, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 14)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "M"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(168, 204)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(130, 12)
        Me.Label74.TabIndex = 72
        Me.Label74.Text = "ガセットプレートの必要せい"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(124, 96)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(200, 12)
        Me.Label64.TabIndex = 72
        Me.Label64.Text = "参考値  完全合成梁の必要スタッド本数"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(12, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 12)
        Me.Label47.TabIndex = 72
        Me.Label47.Text = "設計応力と自重"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(12, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(17, 14)
        Me.Label53.TabIndex = 71
        Me.Label53.Text = "w"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(12, 52)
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
        Me.Label50.Location = New System.Drawing.Point(124, 72)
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
        Me.Label49.Location = New System.Drawing.Point(124, 52)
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
        Me.Label45.Location = New System.Drawing.Point(124, 32)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 14)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "ft"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(16, 138)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 14)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "F"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 14)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "M"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(32, 54)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "kN"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.Color.Gray
        Me.Label73.Location = New System.Drawing.Point(244, 140)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(43, 12)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "kN/mm"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(300, 204)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(23, 12)
        Me.Label78.TabIndex = 17
        Me.Label78.Text = "mm"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.ForeColor = System.Drawing.Color.Gray
        Me.Label80.Location = New System.Drawing.Point(352, 140)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(23, 12)
        Me.Label80.TabIndex = 17
        Me.Label80.Text = "mm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(304, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(32, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "kN/m"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(36, 140)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 12)
        Me.Label51.TabIndex = 17
        Me.Label51.Text = "kN"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(36, 180)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(23, 12)
        Me.Label66.TabIndex = 17
        Me.Label66.Text = "mm"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.ForeColor = System.Drawing.Color.Gray
        Me.Label70.Location = New System.Drawing.Point(36, 160)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 12)
        Me.Label70.TabIndex = 17
        Me.Label70.Text = "kN.m"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(32, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 12)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "kN.m"
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(332, 52)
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
        Me.lblResf9.Location = New System.Drawing.Point(332, 32)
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
        Me.lblResf8.Location = New System.Drawing.Point(232, 72)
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
        Me.lblResf7.Location = New System.Drawing.Point(232, 52)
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
        Me.lblResf6.Location = New System.Drawing.Point(232, 32)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(148, 72)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 18
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(148, 52)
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
        Me.lblResf3.Location = New System.Drawing.Point(148, 32)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 16
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(72, 72)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 15
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(72, 52)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 14
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(252, 180)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 13
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.Transparent
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(332, 202)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 13
        Me.lblResf21.Text = "21"
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.Transparent
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(332, 94)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(36, 16)
        Me.lblResf20.TabIndex = 13
        Me.lblResf20.Text = "20"
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(332, 180)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 13
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(332, 160)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 13
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(252, 160)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 13
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(156, 180)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 13
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(156, 160)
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
        Me.lblResf13.Location = New System.Drawing.Point(72, 180)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 13
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(72, 160)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 13
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(72, 140)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 13
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(72, 32)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 13
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "計算結果"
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
        Me.lblName0.Location = New System.Drawing.Point(48, 130)
        Me.lblName0.Name = "lblName0"
        Me.lblName0.Size = New System.Drawing.Size(128, 16)
        Me.lblName0.TabIndex = 22
        Me.lblName0.Text = "0"
        '
        'lblExp0
        '
        Me.lblExp0.AutoSize = True
        Me.lblExp0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExp0.Location = New System.Drawing.Point(8, 130)
        Me.lblExp0.Name = "lblExp0"
        Me.lblExp0.Size = New System.Drawing.Size(39, 12)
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
        Me.lblBoth2.TabIndex = 0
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
        Me.lblInp22_0.TabIndex = 2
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
        Me.lblInp12_1.TabIndex = 3
        Me.lblInp12_1.Text = "11"
        '
        'lblInp12_0
        '
        Me.lblInp12_0.AutoSize = True
        Me.lblInp12_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInp12_0.Location = New System.Drawing.Point(112, 24)
        Me.lblInp12_0.Name = "lblInp12_0"
        Me.lblInp12_0.Size = New System.Drawing.Size(21, 13)
        Me.lblInp12_0.TabIndex = 1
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
        Me.lblName1.Location = New System.Drawing.Point(48, 130)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(128, 16)
        Me.lblName1.TabIndex = 22
        Me.lblName1.Text = "0"
        '
        'lblExp1
        '
        Me.lblExp1.AutoSize = True
        Me.lblExp1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExp1.Location = New System.Drawing.Point(8, 130)
        Me.lblExp1.Name = "lblExp1"
        Me.lblExp1.Size = New System.Drawing.Size(39, 12)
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
        Me.Label13.Location = New System.Drawing.Point(112, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(214, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "単位  A, B, C, D ： m, P ： kN, w ： kN/m2"
        '
        'TabInp
        '
        Me.TabInp.Controls.Add(Me.TabPageInp1)
        Me.TabInp.Controls.Add(Me.TabPageInp2)
        Me.TabInp.Controls.Add(Me.TabPageInp3)
        Me.TabInp.Controls.Add(Me.TabPageInp5)
        Me.TabInp.Location = New System.Drawing.Point(404, 60)
        Me.TabInp.Name = "TabInp"
        Me.TabInp.SelectedIndex = 0
        Me.TabInp.Size = New System.Drawing.Size(320, 504)
        Me.TabInp.TabIndex = 0
        Me.TabInp.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.chkFb)
        Me.TabPageInp1.Controls.Add(Me.chkZakutsu2)
        Me.TabPageInp1.Controls.Add(Me.chkMasatsu)
        Me.TabPageInp1.Controls.Add(Me.chkJiju)
        Me.TabPageInp1.Controls.Add(Me.chkZakutsu1)
        Me.TabPageInp1.Controls.Add(Me.Panel4)
        Me.TabPageInp1.Controls.Add(Me.Panel3)
        Me.TabPageInp1.Controls.Add(Me.Label44)
        Me.TabPageInp1.Controls.Add(Me.Panel2)
        Me.TabPageInp1.Controls.Add(Me.cboSteelMat)
        Me.TabPageInp1.Controls.Add(Me.Label57)
        Me.TabPageInp1.Controls.Add(Me.Label41)
        Me.TabPageInp1.Controls.Add(Me.Label40)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.LabelLb)
        Me.TabPageInp1.Controls.Add(Me.LabelM)
        Me.TabPageInp1.Controls.Add(Me.Label62)
        Me.TabPageInp1.Controls.Add(Me.cboBoltMat)
        Me.TabPageInp1.Controls.Add(Me.cboBolt)
        Me.TabPageInp1.Controls.Add(Me.Label34)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf15)
        Me.TabPageInp1.Controls.Add(Me.txtDati30)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.LabelN)
        Me.TabPageInp1.Controls.Add(Me.lblSection)
        Me.TabPageInp1.Controls.Add(Me.LabelQ)
        Me.TabPageInp1.Controls.Add(Me.cboMemb)
        Me.TabPageInp1.Controls.Add(Me.Label59)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.chkStress)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.LabelM0)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.Label26)
        Me.TabPageInp1.Controls.Add(Me.Label38)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.txtDatf33)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.txtDatf32)
        Me.TabPageInp1.Controls.Add(Me.LabelTheta)
        Me.TabPageInp1.Controls.Add(Me.txtDatf31)
        Me.TabPageInp1.Controls.Add(Me.LabelL)
        Me.TabPageInp1.Controls.Add(Me.txtDatf30)
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.cboShape)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(312, 479)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "基本入力"
        '
        'chkFb
        '
        Me.chkFb.AutoSize = True
        Me.chkFb.Location = New System.Drawing.Point(212, 350)
        Me.chkFb.Name = "chkFb"
        Me.chkFb.Size = New System.Drawing.Size(94, 16)
        Me.chkFb.TabIndex = 46
        Me.chkFb.Text = "旧規準で計算"
        Me.chkFb.UseVisualStyleBackColor = True
        '
        'chkZakutsu2
        '
        Me.chkZakutsu2.AutoSize = True
        Me.chkZakutsu2.Location = New System.Drawing.Point(112, 374)
        Me.chkZakutsu2.Name = "chkZakutsu2"
        Me.chkZakutsu2.Size = New System.Drawing.Size(180, 16)
        Me.chkZakutsu2.TabIndex = 49
        Me.chkZakutsu2.Text = "断面検定位置に座屈止めがある"
        Me.chkZakutsu2.UseVisualStyleBackColor = True
        '
        'chkMasatsu
        '
        Me.chkMasatsu.AutoSize = True
        Me.chkMasatsu.Location = New System.Drawing.Point(208, 172)
        Me.chkMasatsu.Name = "chkMasatsu"
        Me.chkMasatsu.Size = New System.Drawing.Size(72, 16)
        Me.chkMasatsu.TabIndex = 27
        Me.chkMasatsu.Text = "二面摩擦"
        Me.chkMasatsu.UseVisualStyleBackColor = True
        '
        'chkJiju
        '
        Me.chkJiju.AutoSize = True
        Me.chkJiju.Location = New System.Drawing.Point(24, 272)
        Me.chkJiju.Name = "chkJiju"
        Me.chkJiju.Size = New System.Drawing.Size(136, 16)
        Me.chkJiju.TabIndex = 33
        Me.chkJiju.Text = "梁自重を自動計算する"
        '
        'chkZakutsu1
        '
        Me.chkZakutsu1.AutoSize = True
        Me.chkZakutsu1.Location = New System.Drawing.Point(112, 350)
        Me.chkZakutsu1.Name = "chkZakutsu1"
        Me.chkZakutsu1.Size = New System.Drawing.Size(93, 16)
        Me.chkZakutsu1.TabIndex = 45
        Me.chkZakutsu1.Text = "横座屈を考慮"
        Me.chkZakutsu1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.radM1)
        Me.Panel4.Controls.Add(Me.radM0)
        Me.Panel4.Location = New System.Drawing.Point(116, 244)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(164, 24)
        Me.Panel4.TabIndex = 32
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radLoad1)
        Me.Panel3.Controls.Add(Me.radLoad0)
        Me.Panel3.Location = New System.Drawing.Point(72, 220)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(128, 24)
        Me.Panel3.TabIndex = 30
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
        Me.Label44.Location = New System.Drawing.Point(12, 426)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 51
        Me.Label44.Text = "鋼材"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radType2)
        Me.Panel2.Controls.Add(Me.radType1)
        Me.Panel2.Controls.Add(Me.radType0)
        Me.Panel2.Location = New System.Drawing.Point(44, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(216, 24)
        Me.Panel2.TabIndex = 9
        '
        'radType2
        '
        Me.radType2.AutoSize = True
        Me.radType2.Location = New System.Drawing.Point(148, 4)
        Me.radType2.Name = "radType2"
        Me.radType2.Size = New System.Drawing.Size(59, 16)
        Me.radType2.TabIndex = 2
        Me.radType2.Text = "片持梁"
        Me.radType2.UseVisualStyleBackColor = True
        '
        'radType1
        '
        Me.radType1.AutoSize = True
        Me.radType1.Location = New System.Drawing.Point(76, 4)
        Me.radType1.Name = "radType1"
        Me.radType1.Size = New System.Drawing.Size(59, 16)
        Me.radType1.TabIndex = 1
        Me.radType1.Text = "二連梁"
        Me.radType1.UseVisualStyleBackColor = True
        '
        'radType0
        '
        Me.radType0.AutoSize = True
        Me.radType0.Checked = True
        Me.radType0.Location = New System.Drawing.Point(8, 4)
        Me.radType0.Name = "radType0"
        Me.radType0.Size = New System.Drawing.Size(59, 16)
        Me.radType0.TabIndex = 0
        Me.radType0.TabStop = True
        Me.radType0.Text = "単純梁"
        Me.radType0.UseVisualStyleBackColor = True
        '
        'cboSteelMat
        '
        Me.cboSteelMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat.Location = New System.Drawing.Point(44, 424)
        Me.cboSteelMat.Name = "cboSteelMat"
        Me.cboSteelMat.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat.TabIndex = 52
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(12, 352)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 12)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "許容曲げの計算"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 404)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 12)
        Me.Label41.TabIndex = 50
        Me.Label41.Text = "使用材料"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 200)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 12)
        Me.Label40.TabIndex = 28
        Me.Label40.Text = "荷重と応力の計算"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(44, 372)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf11.TabIndex = 47
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLb
        '
        Me.LabelLb.AutoSize = True
        Me.LabelLb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLb.Location = New System.Drawing.Point(20, 376)
        Me.LabelLb.Name = "LabelLb"
        Me.LabelLb.Size = New System.Drawing.Size(17, 12)
        Me.LabelLb.TabIndex = 46
        Me.LabelLb.Text = "lb"
        '
        'LabelM
        '
        Me.LabelM.AutoSize = True
        Me.LabelM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelM.Location = New System.Drawing.Point(24, 324)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Size = New System.Drawing.Size(16, 14)
        Me.LabelM.TabIndex = 35
        Me.LabelM.Text = "M"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(92, 376)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 12)
        Me.Label62.TabIndex = 48
        Me.Label62.Text = "m"
        '
        'cboBoltMat
        '
        Me.cboBoltMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoltMat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoltMat.Items.AddRange(New Object() {"中ボルト", "高力ボルト F8T", "高力ボルト F10T", "高力ボルト F11T"})
        Me.cboBoltMat.Location = New System.Drawing.Point(160, 424)
        Me.cboBoltMat.Name = "cboBoltMat"
        Me.cboBoltMat.Size = New System.Drawing.Size(120, 22)
        Me.cboBoltMat.TabIndex = 54
        '
        'cboBolt
        '
        Me.cboBolt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt.Location = New System.Drawing.Point(136, 170)
        Me.cboBolt.Name = "cboBolt"
        Me.cboBolt.Size = New System.Drawing.Size(56, 22)
        Me.cboBolt.TabIndex = 26
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(124, 426)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 12)
        Me.Label34.TabIndex = 53
        Me.Label34.Text = "ボルト"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(286, 324)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "kN"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(120, 174)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 12)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "-"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(240, 320)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf15.TabIndex = 42
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati30
        '
        Me.txtDati30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati30.Location = New System.Drawing.Point(76, 170)
        Me.txtDati30.Name = "txtDati30"
        Me.txtDati30.Size = New System.Drawing.Size(40, 22)
        Me.txtDati30.TabIndex = 24
        Me.txtDati30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(148, 320)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf14.TabIndex = 39
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 12)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "端部ボルト"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(44, 320)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf13.TabIndex = 36
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelN
        '
        Me.LabelN.AutoSize = True
        Me.LabelN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelN.Location = New System.Drawing.Point(220, 324)
        Me.LabelN.Name = "LabelN"
        Me.LabelN.Size = New System.Drawing.Size(15, 14)
        Me.LabelN.TabIndex = 41
        Me.LabelN.Text = "N"
        '
        'lblSection
        '
        Me.lblSection.Location = New System.Drawing.Point(48, 150)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(232, 16)
        Me.lblSection.TabIndex = 22
        Me.lblSection.Text = "Section"
        '
        'LabelQ
        '
        Me.LabelQ.AutoSize = True
        Me.LabelQ.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQ.Location = New System.Drawing.Point(128, 324)
        Me.LabelQ.Name = "LabelQ"
        Me.LabelQ.Size = New System.Drawing.Size(16, 14)
        Me.LabelQ.TabIndex = 38
        Me.LabelQ.Text = "Q"
        '
        'cboMemb
        '
        Me.cboMemb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb.FormattingEnabled = True
        Me.cboMemb.Location = New System.Drawing.Point(124, 94)
        Me.cboMemb.Name = "cboMemb"
        Me.cboMemb.Size = New System.Drawing.Size(172, 22)
        Me.cboMemb.TabIndex = 12
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(96, 40)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 12)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(278, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 12)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "mm"
        '
        'chkStress
        '
        Me.chkStress.AutoSize = True
        Me.chkStress.Location = New System.Drawing.Point(24, 296)
        Me.chkStress.Name = "chkStress"
        Me.chkStress.Size = New System.Drawing.Size(187, 16)
        Me.chkStress.TabIndex = 34
        Me.chkStress.Text = "すべての設計応力を直接入力する"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(228, 22)
        Me.txtTitle.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(216, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "x"
        '
        'LabelM0
        '
        Me.LabelM0.AutoSize = True
        Me.LabelM0.Location = New System.Drawing.Point(12, 248)
        Me.LabelM0.Name = "LabelM0"
        Me.LabelM0.Size = New System.Drawing.Size(97, 12)
        Me.LabelM0.TabIndex = 31
        Me.LabelM0.Text = "単純梁の設計曲げ"
        Me.LabelM0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "荷重種別"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(90, 324)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 12)
        Me.Label26.TabIndex = 37
        Me.Label26.Text = "kN・m"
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
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(194, 324)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 12)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "kN"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(156, 126)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "x"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(260, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "度"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(96, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "x"
        '
        'txtDatf33
        '
        Me.txtDatf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf33.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf33.Location = New System.Drawing.Point(232, 122)
        Me.txtDatf33.Name = "txtDatf33"
        Me.txtDatf33.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf33.TabIndex = 20
        Me.txtDatf33.Text = "Datf33"
        Me.txtDatf33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(212, 36)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf12.TabIndex = 6
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf32
        '
        Me.txtDatf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf32.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf32.Location = New System.Drawing.Point(168, 122)
        Me.txtDatf32.Name = "txtDatf32"
        Me.txtDatf32.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf32.TabIndex = 18
        Me.txtDatf32.Text = "Datf32"
        Me.txtDatf32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelTheta
        '
        Me.LabelTheta.AutoSize = True
        Me.LabelTheta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTheta.Location = New System.Drawing.Point(120, 40)
        Me.LabelTheta.Name = "LabelTheta"
        Me.LabelTheta.Size = New System.Drawing.Size(86, 13)
        Me.LabelTheta.TabIndex = 5
        Me.LabelTheta.Text = "主軸の傾斜角 θ"
        '
        'txtDatf31
        '
        Me.txtDatf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf31.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf31.Location = New System.Drawing.Point(108, 122)
        Me.txtDatf31.Name = "txtDatf31"
        Me.txtDatf31.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf31.TabIndex = 16
        Me.txtDatf31.Text = "Datf31"
        Me.txtDatf31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelL.Location = New System.Drawing.Point(24, 40)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(13, 14)
        Me.LabelL.TabIndex = 2
        Me.LabelL.Text = "L"
        '
        'txtDatf30
        '
        Me.txtDatf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf30.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf30.Location = New System.Drawing.Point(48, 122)
        Me.txtDatf30.Name = "txtDatf30"
        Me.txtDatf30.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf30.TabIndex = 14
        Me.txtDatf30.Text = "Datf30"
        Me.txtDatf30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "断面"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(1864, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "m"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(48, 36)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(44, 22)
        Me.txtDatf10.TabIndex = 3
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "種別"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(942, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "m"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "部材"
        '
        'cboShape
        '
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShape.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "[", "C", "L", "2[", "2C", "2L", "プレート", "□", "○", "H-特殊"})
        Me.cboShape.Location = New System.Drawing.Point(48, 94)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(68, 20)
        Me.cboShape.TabIndex = 11
        '
        'TabPageInp2
        '
        Me.TabPageInp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp2.Controls.Add(Me.Label28)
        Me.TabPageInp2.Controls.Add(Me.Label33)
        Me.TabPageInp2.Controls.Add(Me.txtSvf11)
        Me.TabPageInp2.Controls.Add(Me.Label69)
        Me.TabPageInp2.Controls.Add(Me.lblSvf14)
        Me.TabPageInp2.Controls.Add(Me.Label67)
        Me.TabPageInp2.Controls.Add(Me.lblSvf11)
        Me.TabPageInp2.Controls.Add(Me.radHifuku2)
        Me.TabPageInp2.Controls.Add(Me.radHifuku1)
        Me.TabPageInp2.Controls.Add(Me.txtSvf14)
        Me.TabPageInp2.Controls.Add(Me.radHifuku0)
        Me.TabPageInp2.Controls.Add(Me.txtSvf13)
        Me.TabPageInp2.Controls.Add(Me.lblSvf13)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(312, 479)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "その他の設定"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(160, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 12)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "kN/m2"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(116, 156)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "kN・m"
        '
        'txtSvf11
        '
        Me.txtSvf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf11.Location = New System.Drawing.Point(108, 96)
        Me.txtSvf11.Name = "txtSvf11"
        Me.txtSvf11.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf11.TabIndex = 5
        Me.txtSvf11.Text = "Svf11"
        Me.txtSvf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(28, 156)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "左端"
        '
        'lblSvf14
        '
        Me.lblSvf14.AutoSize = True
        Me.lblSvf14.Location = New System.Drawing.Point(28, 184)
        Me.lblSvf14.Name = "lblSvf14"
        Me.lblSvf14.Size = New System.Drawing.Size(29, 12)
        Me.lblSvf14.TabIndex = 11
        Me.lblSvf14.Text = "右端"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 12)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(87, 12)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "耐火被覆の形式"
        '
        'lblSvf11
        '
        Me.lblSvf11.AutoSize = True
        Me.lblSvf11.Location = New System.Drawing.Point(12, 100)
        Me.lblSvf11.Name = "lblSvf11"
        Me.lblSvf11.Size = New System.Drawing.Size(87, 12)
        Me.lblSvf11.TabIndex = 4
        Me.lblSvf11.Text = "耐火被覆の重量"
        '
        'radHifuku2
        '
        Me.radHifuku2.Appearance = System.Windows.Forms.Appearance.Button
        Me.radHifuku2.BackColor = System.Drawing.Color.Transparent
        Me.radHifuku2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku2.ImageIndex = 1
        Me.radHifuku2.ImageList = Me.ImgHifuku
        Me.radHifuku2.Location = New System.Drawing.Point(124, 32)
        Me.radHifuku2.Name = "radHifuku2"
        Me.radHifuku2.Size = New System.Drawing.Size(48, 48)
        Me.radHifuku2.TabIndex = 3
        Me.radHifuku2.UseVisualStyleBackColor = False
        '
        'ImgHifuku
        '
        Me.ImgHifuku.ImageStream = CType(resources.GetObject("ImgHifuku.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgHifuku.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgHifuku.Images.SetKeyName(0, "Hifuku1.bmp")
        Me.ImgHifuku.Images.SetKeyName(1, "Hifuku2.bmp")
        '
        'radHifuku1
        '
        Me.radHifuku1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radHifuku1.BackColor = System.Drawing.Color.Transparent
        Me.radHifuku1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku1.ImageIndex = 0
        Me.radHifuku1.ImageList = Me.ImgHifuku
        Me.radHifuku1.Location = New System.Drawing.Point(68, 32)
        Me.radHifuku1.Name = "radHifuku1"
        Me.radHifuku1.Size = New System.Drawing.Size(48, 48)
        Me.radHifuku1.TabIndex = 2
        Me.radHifuku1.UseVisualStyleBackColor = False
        '
        'txtSvf14
        '
        Me.txtSvf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf14.Location = New System.Drawing.Point(64, 180)
        Me.txtSvf14.Name = "txtSvf14"
        Me.txtSvf14.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf14.TabIndex = 12
        Me.txtSvf14.Text = "Svf14"
        Me.txtSvf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'radHifuku0
        '
        Me.radHifuku0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radHifuku0.BackColor = System.Drawing.Color.Transparent
        Me.radHifuku0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku0.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHifuku0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radHifuku0.Location = New System.Drawing.Point(12, 32)
        Me.radHifuku0.Name = "radHifuku0"
        Me.radHifuku0.Size = New System.Drawing.Size(48, 48)
        Me.radHifuku0.TabIndex = 1
        Me.radHifuku0.Text = "なし"
        Me.radHifuku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radHifuku0.UseVisualStyleBackColor = False
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(64, 152)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf13.TabIndex = 9
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSvf13
        '
        Me.lblSvf13.AutoSize = True
        Me.lblSvf13.Location = New System.Drawing.Point(12, 132)
        Me.lblSvf13.Name = "lblSvf13"
        Me.lblSvf13.Size = New System.Drawing.Size(147, 12)
        Me.lblSvf13.TabIndex = 7
        Me.lblSvf13.Text = "梁端部に作用させる強制曲げ"
        '
        'TabPageInp3
        '
        Me.TabPageInp3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp3.Controls.Add(Me.chkGosei)
        Me.TabPageInp3.Controls.Add(Me.PanelGosei)
        Me.TabPageInp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPageInp3.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp3.Name = "TabPageInp3"
        Me.TabPageInp3.Size = New System.Drawing.Size(312, 479)
        Me.TabPageInp3.TabIndex = 2
        Me.TabPageInp3.Text = "合成梁"
        '
        'chkGosei
        '
        Me.chkGosei.AutoSize = True
        Me.chkGosei.Location = New System.Drawing.Point(16, 12)
        Me.chkGosei.Name = "chkGosei"
        Me.chkGosei.Size = New System.Drawing.Size(148, 16)
        Me.chkGosei.TabIndex = 0
        Me.chkGosei.Text = "合成梁としての計算を行う"
        Me.chkGosei.UseVisualStyleBackColor = True
        '
        'PanelGosei
        '
        Me.PanelGosei.Controls.Add(Me.chkStad)
        Me.PanelGosei.Controls.Add(Me.LabelB)
        Me.PanelGosei.Controls.Add(Me.PicGosei)
        Me.PanelGosei.Controls.Add(Me.txtStad)
        Me.PanelGosei.Controls.Add(Me.LabelT)
        Me.PanelGosei.Controls.Add(Me.LabelTD)
        Me.PanelGosei.Controls.Add(Me.txtDatf16)
        Me.PanelGosei.Controls.Add(Me.LabelStad)
        Me.PanelGosei.Controls.Add(Me.txtDatf17)
        Me.PanelGosei.Controls.Add(Me.txtDatf18)
        Me.PanelGosei.Controls.Add(Me.Label35)
        Me.PanelGosei.Controls.Add(Me.Label39)
        Me.PanelGosei.Controls.Add(Me.Label60)
        Me.PanelGosei.Controls.Add(Me.Label30)
        Me.PanelGosei.Controls.Add(Me.txtFc)
        Me.PanelGosei.Controls.Add(Me.Label37)
        Me.PanelGosei.Controls.Add(Me.Label42)
        Me.PanelGosei.Controls.Add(Me.Label52)
        Me.PanelGosei.Controls.Add(Me.LabelFc)
        Me.PanelGosei.Location = New System.Drawing.Point(8, 32)
        Me.PanelGosei.Name = "PanelGosei"
        Me.PanelGosei.Size = New System.Drawing.Size(296, 296)
        Me.PanelGosei.TabIndex = 1
        '
        'chkStad
        '
        Me.chkStad.AutoSize = True
        Me.chkStad.Location = New System.Drawing.Point(8, 124)
        Me.chkStad.Name = "chkStad"
        Me.chkStad.Size = New System.Drawing.Size(227, 16)
        Me.chkStad.TabIndex = 14
        Me.chkStad.Text = "完全合成梁の必要スタッド本数を計算する"
        Me.chkStad.UseVisualStyleBackColor = True
        '
        'LabelB
        '
        Me.LabelB.AutoSize = True
        Me.LabelB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelB.Location = New System.Drawing.Point(94, 12)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(14, 14)
        Me.LabelB.TabIndex = 1
        Me.LabelB.Text = "B"
        '
        'PicGosei
        '
        Me.PicGosei.Image = CType(resources.GetObject("PicGosei.Image"), System.Drawing.Image)
        Me.PicGosei.Location = New System.Drawing.Point(12, 180)
        Me.PicGosei.Name = "PicGosei"
        Me.PicGosei.Size = New System.Drawing.Size(143, 100)
        Me.PicGosei.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicGosei.TabIndex = 2
        Me.PicGosei.TabStop = False
        '
        'txtStad
        '
        Me.txtStad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStad.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtStad.Location = New System.Drawing.Point(120, 148)
        Me.txtStad.Name = "txtStad"
        Me.txtStad.Size = New System.Drawing.Size(48, 22)
        Me.txtStad.TabIndex = 16
        Me.txtStad.Text = "Stad"
        Me.txtStad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelT.Location = New System.Drawing.Point(96, 40)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(12, 14)
        Me.LabelT.TabIndex = 4
        Me.LabelT.Text = "t"
        '
        'LabelTD
        '
        Me.LabelTD.AutoSize = True
        Me.LabelTD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelTD.Location = New System.Drawing.Point(96, 68)
        Me.LabelTD.Name = "LabelTD"
        Me.LabelTD.Size = New System.Drawing.Size(19, 14)
        Me.LabelTD.TabIndex = 7
        Me.LabelTD.Text = "t '"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(120, 8)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf16.TabIndex = 2
        Me.txtDatf16.Text = "Datf16"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelStad
        '
        Me.LabelStad.AutoSize = True
        Me.LabelStad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStad.Location = New System.Drawing.Point(60, 152)
        Me.LabelStad.Name = "LabelStad"
        Me.LabelStad.Size = New System.Drawing.Size(50, 12)
        Me.LabelStad.TabIndex = 15
        Me.LabelStad.Text = "スタッド径"
        Me.LabelStad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(120, 36)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf17.TabIndex = 5
        Me.txtDatf17.Text = "Datf17"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(120, 64)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf18.TabIndex = 8
        Me.txtDatf18.Text = "Datf18"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(172, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "mm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(172, 96)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 12)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "N/mm2"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(172, 152)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(23, 12)
        Me.Label60.TabIndex = 17
        Me.Label60.Text = "mm"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(172, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 12)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "mm"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(120, 92)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 12
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(172, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 12)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "mm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(8, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "コンクリート断面"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(8, 98)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 12)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "コンクリート"
        '
        'LabelFc
        '
        Me.LabelFc.AutoSize = True
        Me.LabelFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFc.Location = New System.Drawing.Point(92, 96)
        Me.LabelFc.Name = "LabelFc"
        Me.LabelFc.Size = New System.Drawing.Size(19, 14)
        Me.LabelFc.TabIndex = 11
        Me.LabelFc.Text = "Fc"
        '
        'TabPageInp5
        '
        Me.TabPageInp5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp5.Controls.Add(Me.PanelHogo)
        Me.TabPageInp5.Controls.Add(Me.chkHogo1)
        Me.TabPageInp5.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp5.Name = "TabPageInp5"
        Me.TabPageInp5.Size = New System.Drawing.Size(312, 479)
        Me.TabPageInp5.TabIndex = 4
        Me.TabPageInp5.Text = "横補剛材"
        '
        'PanelHogo
        '
        Me.PanelHogo.Controls.Add(Me.chkGusset)
        Me.PanelHogo.Controls.Add(Me.Label43)
        Me.PanelHogo.Controls.Add(Me.cboHogo1)
        Me.PanelHogo.Controls.Add(Me.LabelHogo18)
        Me.PanelHogo.Controls.Add(Me.LabelHogo3)
        Me.PanelHogo.Controls.Add(Me.chkHogo3)
        Me.PanelHogo.Controls.Add(Me.chkHogo2)
        Me.PanelHogo.Controls.Add(Me.cboHogo2)
        Me.PanelHogo.Controls.Add(Me.LabelHogo20)
        Me.PanelHogo.Controls.Add(Me.LabelHogo19)
        Me.PanelHogo.Controls.Add(Me.LabelHogo11)
        Me.PanelHogo.Controls.Add(Me.chkDouble)
        Me.PanelHogo.Controls.Add(Me.txtHogo5)
        Me.PanelHogo.Controls.Add(Me.cboHogo3)
        Me.PanelHogo.Controls.Add(Me.LabelHogo12)
        Me.PanelHogo.Controls.Add(Me.txtSvf15)
        Me.PanelHogo.Controls.Add(Me.LabelHogo13)
        Me.PanelHogo.Controls.Add(Me.Label71)
        Me.PanelHogo.Controls.Add(Me.Label61)
        Me.PanelHogo.Controls.Add(Me.cboHogo4)
        Me.PanelHogo.Controls.Add(Me.LabelHogo10)
        Me.PanelHogo.Controls.Add(Me.LabelHogo14)
        Me.PanelHogo.Controls.Add(Me.LabelHogo9)
        Me.PanelHogo.Controls.Add(Me.txtHogo7)
        Me.PanelHogo.Controls.Add(Me.txtHogo6)
        Me.PanelHogo.Controls.Add(Me.LabelHogo8)
        Me.PanelHogo.Controls.Add(Me.LabelHogo15)
        Me.PanelHogo.Controls.Add(Me.LabelHogo7)
        Me.PanelHogo.Controls.Add(Me.LabelHogo16)
        Me.PanelHogo.Controls.Add(Me.LabelHogo6)
        Me.PanelHogo.Controls.Add(Me.LabelHogo17)
        Me.PanelHogo.Controls.Add(Me.txtHogo4)
        Me.PanelHogo.Controls.Add(Me.LabelHogo5)
        Me.PanelHogo.Controls.Add(Me.txtHogo3)
        Me.PanelHogo.Controls.Add(Me.txtHogo1)
        Me.PanelHogo.Controls.Add(Me.txtHogo2)
        Me.PanelHogo.Location = New System.Drawing.Point(4, 32)
        Me.PanelHogo.Name = "PanelHogo"
        Me.PanelHogo.Size = New System.Drawing.Size(304, 416)
        Me.PanelHogo.TabIndex = 1
        '
        'chkGusset
        '
        Me.chkGusset.AutoSize = True
        Me.chkGusset.Location = New System.Drawing.Point(12, 328)
        Me.chkGusset.Name = "chkGusset"
        Me.chkGusset.Size = New System.Drawing.Size(263, 16)
        Me.chkGusset.TabIndex = 32
        Me.chkGusset.Text = "曲げに対するガセットプレートの必要せいを計算する"
        Me.chkGusset.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(160, 300)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 12)
        Me.Label43.TabIndex = 31
        Me.Label43.Text = "省略時は標準ピッチ"
        '
        'cboHogo1
        '
        Me.cboHogo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHogo1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboHogo1.Location = New System.Drawing.Point(40, 29)
        Me.cboHogo1.Name = "cboHogo1"
        Me.cboHogo1.Size = New System.Drawing.Size(72, 20)
        Me.cboHogo1.TabIndex = 2
        Me.cboHogo1.Tag = "0"
        '
        'LabelHogo18
        '
        Me.LabelHogo18.AutoSize = True
        Me.LabelHogo18.ForeColor = System.Drawing.Color.Gray
        Me.LabelHogo18.Location = New System.Drawing.Point(144, 272)
        Me.LabelHogo18.Name = "LabelHogo18"
        Me.LabelHogo18.Size = New System.Drawing.Size(149, 12)
        Me.LabelHogo18.TabIndex = 27
        Me.LabelHogo18.Text = "ボルト総数は「基本入力」の値"
        '
        'LabelHogo3
        '
        Me.LabelHogo3.AutoSize = True
        Me.LabelHogo3.Location = New System.Drawing.Point(8, 33)
        Me.LabelHogo3.Name = "LabelHogo3"
        Me.LabelHogo3.Size = New System.Drawing.Size(29, 12)
        Me.LabelHogo3.TabIndex = 1
        Me.LabelHogo3.Text = "種別"
        '
        'chkHogo3
        '
        Me.chkHogo3.AutoSize = True
        Me.chkHogo3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHogo3.Location = New System.Drawing.Point(12, 117)
        Me.chkHogo3.Name = "chkHogo3"
        Me.chkHogo3.Size = New System.Drawing.Size(146, 17)
        Me.chkHogo3.TabIndex = 15
        Me.chkHogo3.Text = "大梁の F 値を 1.1 倍する"
        Me.chkHogo3.UseVisualStyleBackColor = True
        '
        'chkHogo2
        '
        Me.chkHogo2.AutoSize = True
        Me.chkHogo2.Location = New System.Drawing.Point(12, 141)
        Me.chkHogo2.Name = "chkHogo2"
        Me.chkHogo2.Size = New System.Drawing.Size(180, 16)
        Me.chkHogo2.TabIndex = 16
        Me.chkHogo2.Text = "大梁の両側に補剛材が存在する"
        Me.chkHogo2.UseVisualStyleBackColor = True
        '
        'cboHogo2
        '
        Me.cboHogo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHogo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHogo2.Location = New System.Drawing.Point(120, 29)
        Me.cboHogo2.Name = "cboHogo2"
        Me.cboHogo2.Size = New System.Drawing.Size(172, 22)
        Me.cboHogo2.TabIndex = 3
        Me.cboHogo2.Tag = "0"
        '
        'LabelHogo20
        '
        Me.LabelHogo20.AutoSize = True
        Me.LabelHogo20.Location = New System.Drawing.Point(28, 356)
        Me.LabelHogo20.Name = "LabelHogo20"
        Me.LabelHogo20.Size = New System.Drawing.Size(106, 12)
        Me.LabelHogo20.TabIndex = 33
        Me.LabelHogo20.Text = "ガセットプレートの厚さ"
        '
        'LabelHogo19
        '
        Me.LabelHogo19.AutoSize = True
        Me.LabelHogo19.Location = New System.Drawing.Point(8, 300)
        Me.LabelHogo19.Name = "LabelHogo19"
        Me.LabelHogo19.Size = New System.Drawing.Size(68, 12)
        Me.LabelHogo19.TabIndex = 28
        Me.LabelHogo19.Text = "ボルトのピッチ"
        '
        'LabelHogo11
        '
        Me.LabelHogo11.AutoSize = True
        Me.LabelHogo11.Location = New System.Drawing.Point(8, 168)
        Me.LabelHogo11.Name = "LabelHogo11"
        Me.LabelHogo11.Size = New System.Drawing.Size(75, 12)
        Me.LabelHogo11.TabIndex = 17
        Me.LabelHogo11.Text = "補剛材の間隔"
        '
        'chkDouble
        '
        Me.chkDouble.AutoSize = True
        Me.chkDouble.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDouble.Location = New System.Drawing.Point(12, 270)
        Me.chkDouble.Name = "chkDouble"
        Me.chkDouble.Size = New System.Drawing.Size(133, 17)
        Me.chkDouble.TabIndex = 26
        Me.chkDouble.Text = "ボルトを2列に配置する"
        Me.chkDouble.UseVisualStyleBackColor = True
        '
        'txtHogo5
        '
        Me.txtHogo5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHogo5.Location = New System.Drawing.Point(88, 164)
        Me.txtHogo5.Name = "txtHogo5"
        Me.txtHogo5.Size = New System.Drawing.Size(48, 22)
        Me.txtHogo5.TabIndex = 18
        Me.txtHogo5.Text = "Hogo5"
        Me.txtHogo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboHogo3
        '
        Me.cboHogo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHogo3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHogo3.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboHogo3.Location = New System.Drawing.Point(68, 85)
        Me.cboHogo3.Name = "cboHogo3"
        Me.cboHogo3.Size = New System.Drawing.Size(72, 22)
        Me.cboHogo3.TabIndex = 14
        '
        'LabelHogo12
        '
        Me.LabelHogo12.AutoSize = True
        Me.LabelHogo12.ForeColor = System.Drawing.Color.Gray
        Me.LabelHogo12.Location = New System.Drawing.Point(140, 168)
        Me.LabelHogo12.Name = "LabelHogo12"
        Me.LabelHogo12.Size = New System.Drawing.Size(14, 12)
        Me.LabelHogo12.TabIndex = 19
        Me.LabelHogo12.Text = "m"
        '
        'txtSvf15
        '
        Me.txtSvf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf15.Location = New System.Drawing.Point(80, 296)
        Me.txtSvf15.Name = "txtSvf15"
        Me.txtSvf15.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf15.TabIndex = 29
        Me.txtSvf15.Text = "Svf15"
        Me.txtSvf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelHogo13
        '
        Me.LabelHogo13.AutoSize = True
        Me.LabelHogo13.Location = New System.Drawing.Point(8, 216)
        Me.LabelHogo13.Name = "LabelHogo13"
        Me.LabelHogo13.Size = New System.Drawing.Size(129, 12)
        Me.LabelHogo13.TabIndex = 21
        Me.LabelHogo13.Text = "取り付きの偏心による曲げ"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(196, 356)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(23, 12)
        Me.Label71.TabIndex = 35
        Me.Label71.Text = "mm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(132, 300)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(23, 12)
        Me.Label61.TabIndex = 30
        Me.Label61.Text = "mm"
        '
        'cboHogo4
        '
        Me.cboHogo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHogo4.FormattingEnabled = True
        Me.cboHogo4.Items.AddRange(New Object() {"考慮しない", "考慮 ( 自動計算 )", "考慮 ( 直接入力 )"})
        Me.cboHogo4.Location = New System.Drawing.Point(144, 212)
        Me.cboHogo4.Name = "cboHogo4"
        Me.cboHogo4.Size = New System.Drawing.Size(144, 20)
        Me.cboHogo4.TabIndex = 22
        '
        'LabelHogo10
        '
        Me.LabelHogo10.AutoSize = True
        Me.LabelHogo10.Location = New System.Drawing.Point(8, 89)
        Me.LabelHogo10.Name = "LabelHogo10"
        Me.LabelHogo10.Size = New System.Drawing.Size(53, 12)
        Me.LabelHogo10.TabIndex = 13
        Me.LabelHogo10.Text = "使用鋼材"
        '
        'LabelHogo14
        '
        Me.LabelHogo14.AutoSize = True
        Me.LabelHogo14.Location = New System.Drawing.Point(60, 244)
        Me.LabelHogo14.Name = "LabelHogo14"
        Me.LabelHogo14.Size = New System.Drawing.Size(73, 12)
        Me.LabelHogo14.TabIndex = 23
        Me.LabelHogo14.Text = "偏心曲げの値"
        '
        'LabelHogo9
        '
        Me.LabelHogo9.AutoSize = True
        Me.LabelHogo9.ForeColor = System.Drawing.Color.Gray
        Me.LabelHogo9.Location = New System.Drawing.Point(268, 60)
        Me.LabelHogo9.Name = "LabelHogo9"
        Me.LabelHogo9.Size = New System.Drawing.Size(23, 12)
        Me.LabelHogo9.TabIndex = 12
        Me.LabelHogo9.Text = "mm"
        '
        'txtHogo7
        '
        Me.txtHogo7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo7.Location = New System.Drawing.Point(144, 352)
        Me.txtHogo7.Name = "txtHogo7"
        Me.txtHogo7.Size = New System.Drawing.Size(48, 22)
        Me.txtHogo7.TabIndex = 34
        Me.txtHogo7.Text = "Hogo7"
        Me.txtHogo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHogo6
        '
        Me.txtHogo6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo6.Location = New System.Drawing.Point(144, 240)
        Me.txtHogo6.Name = "txtHogo6"
        Me.txtHogo6.Size = New System.Drawing.Size(48, 22)
        Me.txtHogo6.TabIndex = 24
        Me.txtHogo6.Text = "Hogo6"
        Me.txtHogo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelHogo8
        '
        Me.LabelHogo8.AutoSize = True
        Me.LabelHogo8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHogo8.Location = New System.Drawing.Point(208, 61)
        Me.LabelHogo8.Name = "LabelHogo8"
        Me.LabelHogo8.Size = New System.Drawing.Size(11, 12)
        Me.LabelHogo8.TabIndex = 10
        Me.LabelHogo8.Text = "x"
        '
        'LabelHogo15
        '
        Me.LabelHogo15.AutoSize = True
        Me.LabelHogo15.ForeColor = System.Drawing.Color.Gray
        Me.LabelHogo15.Location = New System.Drawing.Point(196, 243)
        Me.LabelHogo15.Name = "LabelHogo15"
        Me.LabelHogo15.Size = New System.Drawing.Size(30, 12)
        Me.LabelHogo15.TabIndex = 25
        Me.LabelHogo15.Text = "kN.m"
        '
        'LabelHogo7
        '
        Me.LabelHogo7.AutoSize = True
        Me.LabelHogo7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHogo7.Location = New System.Drawing.Point(148, 61)
        Me.LabelHogo7.Name = "LabelHogo7"
        Me.LabelHogo7.Size = New System.Drawing.Size(11, 12)
        Me.LabelHogo7.TabIndex = 8
        Me.LabelHogo7.Text = "x"
        '
        'LabelHogo16
        '
        Me.LabelHogo16.AutoSize = True
        Me.LabelHogo16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelHogo16.Location = New System.Drawing.Point(8, 9)
        Me.LabelHogo16.Name = "LabelHogo16"
        Me.LabelHogo16.Size = New System.Drawing.Size(57, 12)
        Me.LabelHogo16.TabIndex = 0
        Me.LabelHogo16.Text = "大梁断面"
        '
        'LabelHogo6
        '
        Me.LabelHogo6.AutoSize = True
        Me.LabelHogo6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHogo6.Location = New System.Drawing.Point(88, 61)
        Me.LabelHogo6.Name = "LabelHogo6"
        Me.LabelHogo6.Size = New System.Drawing.Size(11, 12)
        Me.LabelHogo6.TabIndex = 6
        Me.LabelHogo6.Text = "x"
        '
        'LabelHogo17
        '
        Me.LabelHogo17.AutoSize = True
        Me.LabelHogo17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelHogo17.Location = New System.Drawing.Point(8, 192)
        Me.LabelHogo17.Name = "LabelHogo17"
        Me.LabelHogo17.Size = New System.Drawing.Size(55, 12)
        Me.LabelHogo17.TabIndex = 20
        Me.LabelHogo17.Text = "偏心曲げ"
        '
        'txtHogo4
        '
        Me.txtHogo4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHogo4.Location = New System.Drawing.Point(220, 57)
        Me.txtHogo4.Name = "txtHogo4"
        Me.txtHogo4.Size = New System.Drawing.Size(44, 22)
        Me.txtHogo4.TabIndex = 11
        Me.txtHogo4.Text = "Hogo4"
        Me.txtHogo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelHogo5
        '
        Me.LabelHogo5.AutoSize = True
        Me.LabelHogo5.Location = New System.Drawing.Point(8, 61)
        Me.LabelHogo5.Name = "LabelHogo5"
        Me.LabelHogo5.Size = New System.Drawing.Size(31, 12)
        Me.LabelHogo5.TabIndex = 4
        Me.LabelHogo5.Text = "BH -"
        '
        'txtHogo3
        '
        Me.txtHogo3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHogo3.Location = New System.Drawing.Point(160, 57)
        Me.txtHogo3.Name = "txtHogo3"
        Me.txtHogo3.Size = New System.Drawing.Size(44, 22)
        Me.txtHogo3.TabIndex = 9
        Me.txtHogo3.Text = "Hogo3"
        Me.txtHogo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHogo1
        '
        Me.txtHogo1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHogo1.Location = New System.Drawing.Point(40, 57)
        Me.txtHogo1.Name = "txtHogo1"
        Me.txtHogo1.Size = New System.Drawing.Size(44, 22)
        Me.txtHogo1.TabIndex = 5
        Me.txtHogo1.Text = "Hogo1"
        Me.txtHogo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHogo2
        '
        Me.txtHogo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHogo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHogo2.Location = New System.Drawing.Point(100, 57)
        Me.txtHogo2.Name = "txtHogo2"
        Me.txtHogo2.Size = New System.Drawing.Size(44, 22)
        Me.txtHogo2.TabIndex = 7
        Me.txtHogo2.Text = "Hogo2"
        Me.txtHogo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkHogo1
        '
        Me.chkHogo1.AutoSize = True
        Me.chkHogo1.Location = New System.Drawing.Point(16, 12)
        Me.chkHogo1.Name = "chkHogo1"
        Me.chkHogo1.Size = New System.Drawing.Size(284, 16)
        Me.chkHogo1.TabIndex = 0
        Me.chkHogo1.Text = "大梁の横補剛材としての検証を行う ( 単純梁の場合 )"
        Me.chkHogo1.UseVisualStyleBackColor = True
        '
        'LinkAllMemb
        '
        Me.LinkAllMemb.AutoSize = True
        Me.LinkAllMemb.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAllMemb.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAllMemb.Location = New System.Drawing.Point(24, 552)
        Me.LinkAllMemb.Name = "LinkAllMemb"
        Me.LinkAllMemb.Size = New System.Drawing.Size(157, 12)
        Me.LinkAllMemb.TabIndex = 21
        Me.LinkAllMemb.TabStop = True
        Me.LinkAllMemb.Text = "全形鋼の計算結果の一覧表示"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 573)
        Me.Controls.Add(Me.LinkAllMemb)
        Me.Controls.Add(Me.TabInp)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.lblWarning)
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
        Me.PanelLoad2.ResumeLayout(False)
        Me.PanelLoad2.PerformLayout()
        CType(Me.picLoad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLoad1.ResumeLayout(False)
        Me.PanelLoad1.PerformLayout()
        CType(Me.picLoad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInp.ResumeLayout(False)
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtDati30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.TabPageInp3.ResumeLayout(False)
        Me.TabPageInp3.PerformLayout()
        Me.PanelGosei.ResumeLayout(False)
        Me.PanelGosei.PerformLayout()
        CType(Me.PicGosei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp5.ResumeLayout(False)
        Me.TabPageInp5.PerformLayout()
        Me.PanelHogo.ResumeLayout(False)
        Me.PanelHogo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
