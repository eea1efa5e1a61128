Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windowsフォーム デザイナによって生成されたコード "
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNameOld = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportXML = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.LabelrNt = New System.Windows.Forms.Label()
        Me.LabelrNc = New System.Windows.Forms.Label()
        Me.LabelsM0 = New System.Windows.Forms.Label()
        Me.LabelMSR2 = New System.Windows.Forms.Label()
        Me.LabelQSR_S = New System.Windows.Forms.Label()
        Me.LabelQLR_S = New System.Windows.Forms.Label()
        Me.LabelMSR1 = New System.Windows.Forms.Label()
        Me.LabelMLR = New System.Windows.Forms.Label()
        Me.LabelQSR_RC = New System.Windows.Forms.Label()
        Me.LabelQS = New System.Windows.Forms.Label()
        Me.LabelMS = New System.Windows.Forms.Label()
        Me.LabelNS1 = New System.Windows.Forms.Label()
        Me.LabelNS2 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelPw = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.LabelPos1 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageInp1 = New System.Windows.Forms.TabPage()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.chkShape = New System.Windows.Forms.CheckBox()
        Me.cboFace = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtQs5 = New System.Windows.Forms.TextBox()
        Me.txtQs7 = New System.Windows.Forms.TextBox()
        Me.txtQs6 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.chkHoko1 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkHoko0 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboOpt5 = New System.Windows.Forms.ComboBox()
        Me.cboOpt4 = New System.Windows.Forms.ComboBox()
        Me.cboOpt3 = New System.Windows.Forms.ComboBox()
        Me.cboOpt2 = New System.Windows.Forms.ComboBox()
        Me.cboOpt1 = New System.Windows.Forms.ComboBox()
        Me.cboOpt0 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtQs0 = New System.Windows.Forms.TextBox()
        Me.txtQs1 = New System.Windows.Forms.TextBox()
        Me.txtQs2 = New System.Windows.Forms.TextBox()
        Me.txtQs3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtQs4 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboBar1 = New System.Windows.Forms.ComboBox()
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboBar2 = New System.Windows.Forms.ComboBox()
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblDatf8 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.txtDatf113 = New System.Windows.Forms.TextBox()
        Me.txtDatf111 = New System.Windows.Forms.TextBox()
        Me.txtDatf110 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.txtDatf15 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.txtDatf14 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtDatf17 = New System.Windows.Forms.TextBox()
        Me.txtDatf18 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf117 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDatf7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatf16 = New System.Windows.Forms.TextBox()
        Me.txtDatf19 = New System.Windows.Forms.TextBox()
        Me.txtDatf112 = New System.Windows.Forms.TextBox()
        Me.txtDatf114 = New System.Windows.Forms.TextBox()
        Me.txtDatf115 = New System.Windows.Forms.TextBox()
        Me.txtDatf116 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPageInp2 = New System.Windows.Forms.TabPage()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.chkCon = New System.Windows.Forms.CheckBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.txtKaburi = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.radType7 = New System.Windows.Forms.RadioButton()
        Me.ImgSRCol = New System.Windows.Forms.ImageList(Me.components)
        Me.radType8 = New System.Windows.Forms.RadioButton()
        Me.radType6 = New System.Windows.Forms.RadioButton()
        Me.radType5 = New System.Windows.Forms.RadioButton()
        Me.radType4 = New System.Windows.Forms.RadioButton()
        Me.radType3 = New System.Windows.Forms.RadioButton()
        Me.radType2 = New System.Windows.Forms.RadioButton()
        Me.radType1 = New System.Windows.Forms.RadioButton()
        Me.radType0 = New System.Windows.Forms.RadioButton()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtDatf35 = New System.Windows.Forms.TextBox()
        Me.txtDatf34 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtDatf33 = New System.Windows.Forms.TextBox()
        Me.txtDatf32 = New System.Windows.Forms.TextBox()
        Me.txtDatf31 = New System.Windows.Forms.TextBox()
        Me.txtDatf30 = New System.Windows.Forms.TextBox()
        Me.cboMemb1 = New System.Windows.Forms.ComboBox()
        Me.LabelMM1 = New System.Windows.Forms.Label()
        Me.LabelX13 = New System.Windows.Forms.Label()
        Me.LabelX12 = New System.Windows.Forms.Label()
        Me.LabelX11 = New System.Windows.Forms.Label()
        Me.txtDatf27 = New System.Windows.Forms.TextBox()
        Me.txtDatf26 = New System.Windows.Forms.TextBox()
        Me.txtDatf25 = New System.Windows.Forms.TextBox()
        Me.txtDatf24 = New System.Windows.Forms.TextBox()
        Me.LabelSize1 = New System.Windows.Forms.Label()
        Me.cboShape1 = New System.Windows.Forms.ComboBox()
        Me.LabelShape1 = New System.Windows.Forms.Label()
        Me.cboMemb0 = New System.Windows.Forms.ComboBox()
        Me.LabelMM0 = New System.Windows.Forms.Label()
        Me.LabelX03 = New System.Windows.Forms.Label()
        Me.LabelX02 = New System.Windows.Forms.Label()
        Me.LabelX01 = New System.Windows.Forms.Label()
        Me.txtDatf23 = New System.Windows.Forms.TextBox()
        Me.txtDatf22 = New System.Windows.Forms.TextBox()
        Me.txtDatf21 = New System.Windows.Forms.TextBox()
        Me.txtDatf20 = New System.Windows.Forms.TextBox()
        Me.LabelSize0 = New System.Windows.Forms.Label()
        Me.cboShape0 = New System.Windows.Forms.ComboBox()
        Me.LabelShape0 = New System.Windows.Forms.Label()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.txtSvf1 = New System.Windows.Forms.TextBox()
        Me.LabelSvf12 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.LinkShowGraph = New System.Windows.Forms.LinkLabel()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator5, Me.mnuImport, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.mnuPrintData, Me.ToolStripSeparator1, Me.mnuExit})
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(216, 6)
        '
        'mnuImport
        '
        Me.mnuImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportText, Me.mnuImportXML})
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(219, 26)
        Me.mnuImport.Text = "応力ファイルのインポート"
        '
        'mnuImportText
        '
        Me.mnuImportText.Name = "mnuImportText"
        Me.mnuImportText.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportText.Text = "テクスト形式(&T)..."
        '
        'mnuImportXML
        '
        Me.mnuImportXML.Name = "mnuImportXML"
        Me.mnuImportXML.Size = New System.Drawing.Size(149, 22)
        Me.mnuImportXML.Text = "XML形式(&L)..."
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
        Me.mnuCalc.Tag = ""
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
        Me.lblWarning.Location = New System.Drawing.Point(56, 436)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(208, 20)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 436)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelResult.Controls.Add(Me.LabelrNt)
        Me.PanelResult.Controls.Add(Me.LabelrNc)
        Me.PanelResult.Controls.Add(Me.LabelsM0)
        Me.PanelResult.Controls.Add(Me.LabelMSR2)
        Me.PanelResult.Controls.Add(Me.LabelQSR_S)
        Me.PanelResult.Controls.Add(Me.LabelQLR_S)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.LabelQSR_RC)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelMS)
        Me.PanelResult.Controls.Add(Me.LabelNS1)
        Me.PanelResult.Controls.Add(Me.LabelNS2)
        Me.PanelResult.Controls.Add(Me.Label57)
        Me.PanelResult.Controls.Add(Me.Label56)
        Me.PanelResult.Controls.Add(Me.Label50)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Location = New System.Drawing.Point(12, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(252, 340)
        Me.PanelResult.TabIndex = 2
        '
        'LabelrNt
        '
        Me.LabelrNt.AutoSize = True
        Me.LabelrNt.BackColor = System.Drawing.Color.Transparent
        Me.LabelrNt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelrNt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelrNt.Location = New System.Drawing.Point(68, 284)
        Me.LabelrNt.Name = "LabelrNt"
        Me.LabelrNt.Size = New System.Drawing.Size(24, 14)
        Me.LabelrNt.TabIndex = 223
        Me.LabelrNt.Text = "rNt"
        '
        'LabelrNc
        '
        Me.LabelrNc.AutoSize = True
        Me.LabelrNc.BackColor = System.Drawing.Color.Transparent
        Me.LabelrNc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelrNc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelrNc.Location = New System.Drawing.Point(68, 264)
        Me.LabelrNc.Name = "LabelrNc"
        Me.LabelrNc.Size = New System.Drawing.Size(25, 14)
        Me.LabelrNc.TabIndex = 222
        Me.LabelrNc.Text = "rNc"
        '
        'LabelsM0
        '
        Me.LabelsM0.AutoSize = True
        Me.LabelsM0.BackColor = System.Drawing.Color.Transparent
        Me.LabelsM0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelsM0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelsM0.Location = New System.Drawing.Point(68, 244)
        Me.LabelsM0.Name = "LabelsM0"
        Me.LabelsM0.Size = New System.Drawing.Size(28, 14)
        Me.LabelsM0.TabIndex = 221
        Me.LabelsM0.Text = "sMo"
        '
        'LabelMSR2
        '
        Me.LabelMSR2.AutoSize = True
        Me.LabelMSR2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR2.Location = New System.Drawing.Point(68, 158)
        Me.LabelMSR2.Name = "LabelMSR2"
        Me.LabelMSR2.Size = New System.Drawing.Size(27, 14)
        Me.LabelMSR2.TabIndex = 220
        Me.LabelMSR2.Text = "MS-"
        '
        'LabelQSR_S
        '
        Me.LabelQSR_S.AutoSize = True
        Me.LabelQSR_S.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR_S.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR_S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR_S.Location = New System.Drawing.Point(68, 196)
        Me.LabelQSR_S.Name = "LabelQSR_S"
        Me.LabelQSR_S.Size = New System.Drawing.Size(52, 14)
        Me.LabelQSR_S.TabIndex = 219
        Me.LabelQSR_S.Text = "QS ( S )"
        '
        'LabelQLR_S
        '
        Me.LabelQLR_S.AutoSize = True
        Me.LabelQLR_S.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR_S.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR_S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR_S.Location = New System.Drawing.Point(68, 176)
        Me.LabelQLR_S.Name = "LabelQLR_S"
        Me.LabelQLR_S.Size = New System.Drawing.Size(22, 14)
        Me.LabelQLR_S.TabIndex = 218
        Me.LabelQLR_S.Text = "QL"
        '
        'LabelMSR1
        '
        Me.LabelMSR1.AutoSize = True
        Me.LabelMSR1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR1.Location = New System.Drawing.Point(68, 136)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(31, 14)
        Me.LabelMSR1.TabIndex = 217
        Me.LabelMSR1.Text = "MS+"
        '
        'LabelMLR
        '
        Me.LabelMLR.AutoSize = True
        Me.LabelMLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMLR.Location = New System.Drawing.Point(68, 116)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelMLR.TabIndex = 216
        Me.LabelMLR.Text = "ML"
        '
        'LabelQSR_RC
        '
        Me.LabelQSR_RC.AutoSize = True
        Me.LabelQSR_RC.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR_RC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR_RC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR_RC.Location = New System.Drawing.Point(68, 216)
        Me.LabelQSR_RC.Name = "LabelQSR_RC"
        Me.LabelQSR_RC.Size = New System.Drawing.Size(59, 14)
        Me.LabelQSR_RC.TabIndex = 215
        Me.LabelQSR_RC.Text = "QS ( RC )"
        '
        'LabelQS
        '
        Me.LabelQS.AutoSize = True
        Me.LabelQS.BackColor = System.Drawing.Color.Transparent
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQS.Location = New System.Drawing.Point(68, 88)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(27, 14)
        Me.LabelQS.TabIndex = 214
        Me.LabelQS.Text = "rQS"
        '
        'LabelMS
        '
        Me.LabelMS.AutoSize = True
        Me.LabelMS.BackColor = System.Drawing.Color.Transparent
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMS.Location = New System.Drawing.Point(68, 68)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS.TabIndex = 213
        Me.LabelMS.Text = "MS"
        '
        'LabelNS1
        '
        Me.LabelNS1.AutoSize = True
        Me.LabelNS1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNS1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNS1.Location = New System.Drawing.Point(68, 28)
        Me.LabelNS1.Name = "LabelNS1"
        Me.LabelNS1.Size = New System.Drawing.Size(34, 14)
        Me.LabelNS1.TabIndex = 212
        Me.LabelNS1.Text = "NS＋"
        '
        'LabelNS2
        '
        Me.LabelNS2.AutoSize = True
        Me.LabelNS2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNS2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNS2.Location = New System.Drawing.Point(68, 48)
        Me.LabelNS2.Name = "LabelNS2"
        Me.LabelNS2.Size = New System.Drawing.Size(34, 14)
        Me.LabelNS2.TabIndex = 211
        Me.LabelNS2.Text = "NS－"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(96, 286)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 12)
        Me.Label57.TabIndex = 170
        Me.Label57.Text = "kN"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(96, 266)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 12)
        Me.Label56.TabIndex = 170
        Me.Label56.Text = "kN"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.Color.Gray
        Me.Label50.Location = New System.Drawing.Point(100, 90)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 12)
        Me.Label50.TabIndex = 170
        Me.Label50.Text = "kN"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(100, 50)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 12)
        Me.Label35.TabIndex = 170
        Me.Label35.Text = "kN"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(100, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 12)
        Me.Label28.TabIndex = 170
        Me.Label28.Text = "kN"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.Color.Gray
        Me.Label49.Location = New System.Drawing.Point(96, 314)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 170
        Me.Label49.Text = "%"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(96, 246)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 12)
        Me.Label39.TabIndex = 170
        Me.Label39.Text = "kN･m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(100, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 170
        Me.Label16.Text = "kN･m"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(8, 314)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 12)
        Me.Label48.TabIndex = 170
        Me.Label48.Text = "その他"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(8, 246)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(31, 12)
        Me.Label37.TabIndex = 170
        Me.Label37.Text = "耐力"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 118)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 12)
        Me.Label34.TabIndex = 170
        Me.Label34.Text = "検定比"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(8, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 12)
        Me.Label31.TabIndex = 170
        Me.Label31.Text = "応力"
        '
        'LabelPw
        '
        Me.LabelPw.AutoSize = True
        Me.LabelPw.BackColor = System.Drawing.Color.Transparent
        Me.LabelPw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPw.Location = New System.Drawing.Point(68, 312)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(24, 14)
        Me.LabelPw.TabIndex = 170
        Me.LabelPw.Text = "pw"
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(140, 312)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(48, 16)
        Me.lblResf26.TabIndex = 165
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(140, 284)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(48, 16)
        Me.lblResf24.TabIndex = 163
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(196, 312)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(48, 16)
        Me.lblResf27.TabIndex = 162
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(196, 284)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(48, 16)
        Me.lblResf25.TabIndex = 161
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(196, 264)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(48, 16)
        Me.lblResf23.TabIndex = 160
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(140, 264)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(48, 16)
        Me.lblResf22.TabIndex = 159
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(196, 244)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 16)
        Me.lblResf21.TabIndex = 158
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(140, 216)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 16)
        Me.lblResf18.TabIndex = 157
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(140, 244)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 16)
        Me.lblResf20.TabIndex = 156
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(140, 196)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 155
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(196, 216)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 154
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(196, 196)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 153
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(196, 176)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 152
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(140, 176)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 151
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(196, 156)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 150
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(140, 136)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 149
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(140, 156)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 148
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(140, 88)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 147
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(140, 116)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 146
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(196, 136)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 145
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(196, 116)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(48, 16)
        Me.lblResf9.TabIndex = 144
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(196, 88)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 143
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(196, 68)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 142
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(196, 48)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 141
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos2
        '
        Me.LabelPos2.AutoSize = True
        Me.LabelPos2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(204, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(37, 13)
        Me.LabelPos2.TabIndex = 132
        Me.LabelPos2.Text = "Y方向"
        '
        'LabelPos1
        '
        Me.LabelPos1.AutoSize = True
        Me.LabelPos1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(148, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(37, 13)
        Me.LabelPos1.TabIndex = 130
        Me.LabelPos1.Text = "X方向"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(140, 68)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 129
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(140, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(48, 16)
        Me.lblResf2.TabIndex = 128
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(196, 28)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 126
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(140, 28)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(48, 16)
        Me.lblResf0.TabIndex = 124
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Location = New System.Drawing.Point(268, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 576)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.Label71)
        Me.TabPageInp1.Controls.Add(Me.chkShape)
        Me.TabPageInp1.Controls.Add(Me.cboFace)
        Me.TabPageInp1.Controls.Add(Me.Label58)
        Me.TabPageInp1.Controls.Add(Me.txtQs5)
        Me.TabPageInp1.Controls.Add(Me.txtQs7)
        Me.TabPageInp1.Controls.Add(Me.txtQs6)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.Label30)
        Me.TabPageInp1.Controls.Add(Me.Label29)
        Me.TabPageInp1.Controls.Add(Me.chkHoko1)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.chkHoko0)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.cboOpt5)
        Me.TabPageInp1.Controls.Add(Me.cboOpt4)
        Me.TabPageInp1.Controls.Add(Me.cboOpt3)
        Me.TabPageInp1.Controls.Add(Me.cboOpt2)
        Me.TabPageInp1.Controls.Add(Me.cboOpt1)
        Me.TabPageInp1.Controls.Add(Me.cboOpt0)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.Label47)
        Me.TabPageInp1.Controls.Add(Me.Label38)
        Me.TabPageInp1.Controls.Add(Me.Label60)
        Me.TabPageInp1.Controls.Add(Me.Label59)
        Me.TabPageInp1.Controls.Add(Me.Label32)
        Me.TabPageInp1.Controls.Add(Me.txtQs0)
        Me.TabPageInp1.Controls.Add(Me.txtQs1)
        Me.TabPageInp1.Controls.Add(Me.txtQs2)
        Me.TabPageInp1.Controls.Add(Me.txtQs3)
        Me.TabPageInp1.Controls.Add(Me.Label33)
        Me.TabPageInp1.Controls.Add(Me.Label40)
        Me.TabPageInp1.Controls.Add(Me.Label41)
        Me.TabPageInp1.Controls.Add(Me.txtQs4)
        Me.TabPageInp1.Controls.Add(Me.Label46)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.cboBar1)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.txtDati3)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.cboBar2)
        Me.TabPageInp1.Controls.Add(Me.txtDati1)
        Me.TabPageInp1.Controls.Add(Me.txtDati2)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.txtDati5)
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.lblDatf8)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.txtDatf113)
        Me.TabPageInp1.Controls.Add(Me.txtDatf111)
        Me.TabPageInp1.Controls.Add(Me.txtDatf110)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf15)
        Me.TabPageInp1.Controls.Add(Me.Label44)
        Me.TabPageInp1.Controls.Add(Me.Label43)
        Me.TabPageInp1.Controls.Add(Me.Label45)
        Me.TabPageInp1.Controls.Add(Me.Label42)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.Label26)
        Me.TabPageInp1.Controls.Add(Me.txtDatf17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf18)
        Me.TabPageInp1.Controls.Add(Me.Label2)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.lblDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf117)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.lblDatf7)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.txtDatf16)
        Me.TabPageInp1.Controls.Add(Me.txtDatf19)
        Me.TabPageInp1.Controls.Add(Me.txtDatf112)
        Me.TabPageInp1.Controls.Add(Me.txtDatf114)
        Me.TabPageInp1.Controls.Add(Me.txtDatf115)
        Me.TabPageInp1.Controls.Add(Me.txtDatf116)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.lblDatf2)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.lblDatf3)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.lblDatf4)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(448, 551)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "RC断面  設計応力"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(284, 180)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(109, 12)
        Me.Label71.TabIndex = 52
        Me.Label71.Text = "円形の場合は全本数"
        '
        'chkShape
        '
        Me.chkShape.AutoSize = True
        Me.chkShape.Location = New System.Drawing.Point(244, 80)
        Me.chkShape.Name = "chkShape"
        Me.chkShape.Size = New System.Drawing.Size(60, 16)
        Me.chkShape.TabIndex = 42
        Me.chkShape.Text = "円形柱"
        '
        'cboFace
        '
        Me.cboFace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFace.FormattingEnabled = True
        Me.cboFace.Items.AddRange(New Object() {"部材フェイス", "節点"})
        Me.cboFace.Location = New System.Drawing.Point(348, 104)
        Me.cboFace.Name = "cboFace"
        Me.cboFace.Size = New System.Drawing.Size(88, 20)
        Me.cboFace.TabIndex = 47
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(240, 108)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(99, 12)
        Me.Label58.TabIndex = 46
        Me.Label58.Text = "地震時の検定位置"
        '
        'txtQs5
        '
        Me.txtQs5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs5.Location = New System.Drawing.Point(228, 468)
        Me.txtQs5.Name = "txtQs5"
        Me.txtQs5.Size = New System.Drawing.Size(52, 22)
        Me.txtQs5.TabIndex = 93
        Me.txtQs5.Text = "Qs5"
        Me.txtQs5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs7
        '
        Me.txtQs7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs7.Location = New System.Drawing.Point(228, 524)
        Me.txtQs7.Name = "txtQs7"
        Me.txtQs7.Size = New System.Drawing.Size(52, 22)
        Me.txtQs7.TabIndex = 95
        Me.txtQs7.Text = "Qs7"
        Me.txtQs7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs6
        '
        Me.txtQs6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs6.Location = New System.Drawing.Point(228, 496)
        Me.txtQs6.Name = "txtQs6"
        Me.txtQs6.Size = New System.Drawing.Size(52, 22)
        Me.txtQs6.TabIndex = 94
        Me.txtQs6.Text = "Qs6"
        Me.txtQs6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 528)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 79
        Me.Label13.Text = "QE の割増率"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 500)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 12)
        Me.Label30.TabIndex = 77
        Me.Label30.Text = "内のり高さ"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(12, 472)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 13)
        Me.Label29.TabIndex = 75
        Me.Label29.Text = "梁の Σ My"
        '
        'chkHoko1
        '
        Me.chkHoko1.AutoSize = True
        Me.chkHoko1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHoko1.Location = New System.Drawing.Point(408, 80)
        Me.chkHoko1.Name = "chkHoko1"
        Me.chkHoko1.Size = New System.Drawing.Size(32, 17)
        Me.chkHoko1.TabIndex = 45
        Me.chkHoko1.Text = "Y"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 444)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 12)
        Me.Label23.TabIndex = 74
        Me.Label23.Text = "柱脚の条件"
        '
        'chkHoko0
        '
        Me.chkHoko0.AutoSize = True
        Me.chkHoko0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHoko0.Location = New System.Drawing.Point(368, 80)
        Me.chkHoko0.Name = "chkHoko0"
        Me.chkHoko0.Size = New System.Drawing.Size(32, 17)
        Me.chkHoko0.TabIndex = 44
        Me.chkHoko0.Text = "X"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 416)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 72
        Me.Label21.Text = "梁の Σ My"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 388)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 12)
        Me.Label19.TabIndex = 71
        Me.Label19.Text = "柱頭の条件"
        '
        'cboOpt5
        '
        Me.cboOpt5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt5.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboOpt5.Location = New System.Drawing.Point(228, 440)
        Me.cboOpt5.Name = "cboOpt5"
        Me.cboOpt5.Size = New System.Drawing.Size(104, 20)
        Me.cboOpt5.TabIndex = 92
        '
        'cboOpt4
        '
        Me.cboOpt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt4.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboOpt4.Location = New System.Drawing.Point(112, 440)
        Me.cboOpt4.Name = "cboOpt4"
        Me.cboOpt4.Size = New System.Drawing.Size(104, 20)
        Me.cboOpt4.TabIndex = 84
        '
        'cboOpt3
        '
        Me.cboOpt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt3.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboOpt3.Location = New System.Drawing.Point(228, 384)
        Me.cboOpt3.Name = "cboOpt3"
        Me.cboOpt3.Size = New System.Drawing.Size(104, 20)
        Me.cboOpt3.TabIndex = 90
        '
        'cboOpt2
        '
        Me.cboOpt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt2.Items.AddRange(New Object() {"柱降伏", "梁降伏"})
        Me.cboOpt2.Location = New System.Drawing.Point(112, 384)
        Me.cboOpt2.Name = "cboOpt2"
        Me.cboOpt2.Size = New System.Drawing.Size(104, 20)
        Me.cboOpt2.TabIndex = 82
        '
        'cboOpt1
        '
        Me.cboOpt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt1.Items.AddRange(New Object() {"( rMd/M )･Qd", "ΣrMy/h'", "( rMd/M )･n･QE"})
        Me.cboOpt1.Location = New System.Drawing.Point(228, 356)
        Me.cboOpt1.Name = "cboOpt1"
        Me.cboOpt1.Size = New System.Drawing.Size(104, 21)
        Me.cboOpt1.TabIndex = 89
        '
        'cboOpt0
        '
        Me.cboOpt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpt0.Items.AddRange(New Object() {"( rMd / M )･Qd", "Σ rMy / h'", "( rMd / M )･n･QE"})
        Me.cboOpt0.Location = New System.Drawing.Point(112, 356)
        Me.cboOpt0.Name = "cboOpt0"
        Me.cboOpt0.Size = New System.Drawing.Size(104, 21)
        Me.cboOpt0.TabIndex = 81
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(240, 336)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 88
        Me.Label25.Text = "Y方向"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(128, 336)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 16)
        Me.Label27.TabIndex = 80
        Me.Label27.Text = "X方向"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(308, 82)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 12)
        Me.Label47.TabIndex = 43
        Me.Label47.Text = "計算方向"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(240, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 12)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "入力制御"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(240, 132)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(31, 12)
        Me.Label60.TabIndex = 48
        Me.Label60.Text = "配筋"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(12, 320)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 12)
        Me.Label59.TabIndex = 69
        Me.Label59.Text = "短期設計せん断力"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 360)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 12)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "算定式"
        '
        'txtQs0
        '
        Me.txtQs0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs0.Location = New System.Drawing.Point(112, 412)
        Me.txtQs0.Name = "txtQs0"
        Me.txtQs0.Size = New System.Drawing.Size(52, 22)
        Me.txtQs0.TabIndex = 83
        Me.txtQs0.Text = "Qs0"
        Me.txtQs0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs1
        '
        Me.txtQs1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs1.Location = New System.Drawing.Point(112, 468)
        Me.txtQs1.Name = "txtQs1"
        Me.txtQs1.Size = New System.Drawing.Size(52, 22)
        Me.txtQs1.TabIndex = 85
        Me.txtQs1.Text = "Qs1"
        Me.txtQs1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs2
        '
        Me.txtQs2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs2.Location = New System.Drawing.Point(112, 496)
        Me.txtQs2.Name = "txtQs2"
        Me.txtQs2.Size = New System.Drawing.Size(52, 22)
        Me.txtQs2.TabIndex = 86
        Me.txtQs2.Text = "Qs2"
        Me.txtQs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQs3
        '
        Me.txtQs3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs3.Location = New System.Drawing.Point(112, 524)
        Me.txtQs3.Name = "txtQs3"
        Me.txtQs3.Size = New System.Drawing.Size(52, 22)
        Me.txtQs3.TabIndex = 87
        Me.txtQs3.Text = "Qs3"
        Me.txtQs3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(68, 416)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 12)
        Me.Label33.TabIndex = 73
        Me.Label33.Text = "kN・m"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(68, 472)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 12)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "kN・m"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(68, 500)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 12)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "m"
        '
        'txtQs4
        '
        Me.txtQs4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs4.Location = New System.Drawing.Point(228, 412)
        Me.txtQs4.Name = "txtQs4"
        Me.txtQs4.Size = New System.Drawing.Size(52, 22)
        Me.txtQs4.TabIndex = 91
        Me.txtQs4.Text = "Qs4"
        Me.txtQs4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(240, 180)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "本数"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(240, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "主筋"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(284, 152)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(48, 22)
        Me.cboBar1.TabIndex = 50
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(284, 200)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(48, 22)
        Me.txtDati0.TabIndex = 54
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati0.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(388, 200)
        Me.txtDati3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(48, 22)
        Me.txtDati3.TabIndex = 56
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(240, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 12)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "HOOP"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(336, 308)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "-"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(336, 280)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "-"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(240, 256)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 12)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "本数  -  間隔"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(284, 228)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(48, 22)
        Me.cboBar2.TabIndex = 58
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(284, 276)
        Me.txtDati1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(48, 22)
        Me.txtDati1.TabIndex = 62
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(352, 276)
        Me.txtDati2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(52, 22)
        Me.txtDati2.TabIndex = 64
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(284, 304)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(48, 22)
        Me.txtDati4.TabIndex = 66
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(352, 304)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(52, 22)
        Me.txtDati5.TabIndex = 68
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(316, 256)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "mm"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(76, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "kN"
        '
        'lblDatf8
        '
        Me.lblDatf8.AutoSize = True
        Me.lblDatf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf8.Location = New System.Drawing.Point(52, 146)
        Me.lblDatf8.Name = "lblDatf8"
        Me.lblDatf8.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf8.TabIndex = 14
        Me.lblDatf8.Text = "NE"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(172, 60)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf12.TabIndex = 33
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf113
        '
        Me.txtDatf113.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf113.Location = New System.Drawing.Point(172, 228)
        Me.txtDatf113.Name = "txtDatf113"
        Me.txtDatf113.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf113.TabIndex = 39
        Me.txtDatf113.Text = "Datf13"
        Me.txtDatf113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf111
        '
        Me.txtDatf111.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(172, 200)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf111.TabIndex = 38
        Me.txtDatf111.Text = "Datf11"
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(112, 200)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf110.TabIndex = 22
        Me.txtDatf110.Text = "Datf10"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "断面"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(112, 60)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf10.TabIndex = 6
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(52, 62)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf0.TabIndex = 4
        Me.lblDatf0.Text = "B"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(112, 88)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf11.TabIndex = 9
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(52, 90)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf1.TabIndex = 7
        Me.lblDatf1.Text = "D"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(172, 116)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf15.TabIndex = 35
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(240, 280)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "X方向"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(240, 204)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 13)
        Me.Label43.TabIndex = 53
        Me.Label43.Text = "X方向"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(240, 308)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(37, 13)
        Me.Label45.TabIndex = 65
        Me.Label45.Text = "Y方向"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(344, 204)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(37, 13)
        Me.Label42.TabIndex = 55
        Me.Label42.Text = "Y方向"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(120, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "X方向"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(180, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Y方向"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(172, 88)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf13.TabIndex = 34
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(112, 116)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf14.TabIndex = 13
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "応力"
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(172, 144)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf17.TabIndex = 36
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(112, 172)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf18.TabIndex = 19
        Me.txtDatf18.Text = "Datf8"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(72, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(72, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "mm"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Location = New System.Drawing.Point(12, 288)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf6.TabIndex = 29
        Me.lblDatf6.Text = "計算位置"
        '
        'txtDatf117
        '
        Me.txtDatf117.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf117.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf117.Location = New System.Drawing.Point(172, 284)
        Me.txtDatf117.Name = "txtDatf117"
        Me.txtDatf117.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf117.TabIndex = 41
        Me.txtDatf117.Text = "Datf17"
        Me.txtDatf117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(76, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "kN"
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf7.Location = New System.Drawing.Point(52, 118)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Size = New System.Drawing.Size(21, 14)
        Me.lblDatf7.TabIndex = 11
        Me.lblDatf7.Text = "NL"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(72, 288)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "m"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(112, 144)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf16.TabIndex = 16
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(172, 172)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf19.TabIndex = 37
        Me.txtDatf19.Text = "Datf9"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf112
        '
        Me.txtDatf112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(112, 228)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf112.TabIndex = 25
        Me.txtDatf112.Text = "Datf12"
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf114
        '
        Me.txtDatf114.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf114.Location = New System.Drawing.Point(112, 256)
        Me.txtDatf114.Name = "txtDatf114"
        Me.txtDatf114.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf114.TabIndex = 28
        Me.txtDatf114.Text = "Datf14"
        Me.txtDatf114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf115
        '
        Me.txtDatf115.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf115.Location = New System.Drawing.Point(172, 256)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf115.TabIndex = 40
        Me.txtDatf115.Text = "Datf15"
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf116
        '
        Me.txtDatf116.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf116.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf116.Location = New System.Drawing.Point(112, 284)
        Me.txtDatf116.Name = "txtDatf116"
        Me.txtDatf116.Size = New System.Drawing.Size(52, 22)
        Me.txtDatf116.TabIndex = 31
        Me.txtDatf116.Text = "Datf16"
        Me.txtDatf116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(76, 260)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "kN"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(52, 174)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf2.TabIndex = 17
        Me.lblDatf2.Text = "ML"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(76, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "kN･m"
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(52, 258)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf5.TabIndex = 26
        Me.lblDatf5.Text = "QE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(76, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "kN"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(52, 202)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf3.TabIndex = 20
        Me.lblDatf3.Text = "ME"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(76, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "kN･m"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(52, 230)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf4.TabIndex = 23
        Me.lblDatf4.Text = "QL"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(280, 22)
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
        Me.TabPageInp2.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp2.Controls.Add(Me.Label86)
        Me.TabPageInp2.Controls.Add(Me.chkCon)
        Me.TabPageInp2.Controls.Add(Me.Label87)
        Me.TabPageInp2.Controls.Add(Me.Label88)
        Me.TabPageInp2.Controls.Add(Me.txtFc)
        Me.TabPageInp2.Controls.Add(Me.txtKaburi)
        Me.TabPageInp2.Controls.Add(Me.Label89)
        Me.TabPageInp2.Controls.Add(Me.cboSteelMat0)
        Me.TabPageInp2.Controls.Add(Me.Panel2)
        Me.TabPageInp2.Controls.Add(Me.Label61)
        Me.TabPageInp2.Controls.Add(Me.Label62)
        Me.TabPageInp2.Controls.Add(Me.Label63)
        Me.TabPageInp2.Controls.Add(Me.Label75)
        Me.TabPageInp2.Controls.Add(Me.Label65)
        Me.TabPageInp2.Controls.Add(Me.Label84)
        Me.TabPageInp2.Controls.Add(Me.Label83)
        Me.TabPageInp2.Controls.Add(Me.Label82)
        Me.TabPageInp2.Controls.Add(Me.Label85)
        Me.TabPageInp2.Controls.Add(Me.Label64)
        Me.TabPageInp2.Controls.Add(Me.txtDatf35)
        Me.TabPageInp2.Controls.Add(Me.txtDatf34)
        Me.TabPageInp2.Controls.Add(Me.Label66)
        Me.TabPageInp2.Controls.Add(Me.Label67)
        Me.TabPageInp2.Controls.Add(Me.Label68)
        Me.TabPageInp2.Controls.Add(Me.Label69)
        Me.TabPageInp2.Controls.Add(Me.Label70)
        Me.TabPageInp2.Controls.Add(Me.Label72)
        Me.TabPageInp2.Controls.Add(Me.Label73)
        Me.TabPageInp2.Controls.Add(Me.Label74)
        Me.TabPageInp2.Controls.Add(Me.txtDatf33)
        Me.TabPageInp2.Controls.Add(Me.txtDatf32)
        Me.TabPageInp2.Controls.Add(Me.txtDatf31)
        Me.TabPageInp2.Controls.Add(Me.txtDatf30)
        Me.TabPageInp2.Controls.Add(Me.cboMemb1)
        Me.TabPageInp2.Controls.Add(Me.LabelMM1)
        Me.TabPageInp2.Controls.Add(Me.LabelX13)
        Me.TabPageInp2.Controls.Add(Me.LabelX12)
        Me.TabPageInp2.Controls.Add(Me.LabelX11)
        Me.TabPageInp2.Controls.Add(Me.txtDatf27)
        Me.TabPageInp2.Controls.Add(Me.txtDatf26)
        Me.TabPageInp2.Controls.Add(Me.txtDatf25)
        Me.TabPageInp2.Controls.Add(Me.txtDatf24)
        Me.TabPageInp2.Controls.Add(Me.LabelSize1)
        Me.TabPageInp2.Controls.Add(Me.cboShape1)
        Me.TabPageInp2.Controls.Add(Me.LabelShape1)
        Me.TabPageInp2.Controls.Add(Me.cboMemb0)
        Me.TabPageInp2.Controls.Add(Me.LabelMM0)
        Me.TabPageInp2.Controls.Add(Me.LabelX03)
        Me.TabPageInp2.Controls.Add(Me.LabelX02)
        Me.TabPageInp2.Controls.Add(Me.LabelX01)
        Me.TabPageInp2.Controls.Add(Me.txtDatf23)
        Me.TabPageInp2.Controls.Add(Me.txtDatf22)
        Me.TabPageInp2.Controls.Add(Me.txtDatf21)
        Me.TabPageInp2.Controls.Add(Me.txtDatf20)
        Me.TabPageInp2.Controls.Add(Me.LabelSize0)
        Me.TabPageInp2.Controls.Add(Me.cboShape0)
        Me.TabPageInp2.Controls.Add(Me.LabelShape0)
        Me.TabPageInp2.Controls.Add(Me.chkWeb)
        Me.TabPageInp2.Controls.Add(Me.txtSvf1)
        Me.TabPageInp2.Controls.Add(Me.LabelSvf12)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(448, 551)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "鉄骨断面  使用材料"
        Me.TabPageInp2.Visible = False
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(88, 468)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 60
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Gray
        Me.Label86.Location = New System.Drawing.Point(220, 412)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(43, 12)
        Me.Label86.TabIndex = 55
        Me.Label86.Text = "N/mm2"
        '
        'chkCon
        '
        Me.chkCon.AutoSize = True
        Me.chkCon.Location = New System.Drawing.Point(276, 408)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.Size = New System.Drawing.Size(98, 16)
        Me.chkCon.TabIndex = 56
        Me.chkCon.Text = "軽量コンクリート"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(88, 412)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(73, 14)
        Me.Label87.TabIndex = 53
        Me.Label87.Text = "コンクリート Fc"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(88, 440)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(79, 12)
        Me.Label88.TabIndex = 57
        Me.Label88.Text = "鉄筋のかぶり厚"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(172, 408)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(44, 22)
        Me.txtFc.TabIndex = 54
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKaburi
        '
        Me.txtKaburi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaburi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaburi.Location = New System.Drawing.Point(172, 436)
        Me.txtKaburi.Name = "txtKaburi"
        Me.txtKaburi.Size = New System.Drawing.Size(44, 22)
        Me.txtKaburi.TabIndex = 58
        Me.txtKaburi.Text = "Kaburi"
        Me.txtKaburi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.Gray
        Me.Label89.Location = New System.Drawing.Point(220, 440)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(24, 12)
        Me.Label89.TabIndex = 59
        Me.Label89.Text = "mm"
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(128, 376)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(88, 22)
        Me.cboSteelMat0.TabIndex = 52
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label77)
        Me.Panel2.Controls.Add(Me.Label80)
        Me.Panel2.Controls.Add(Me.Label79)
        Me.Panel2.Controls.Add(Me.Label81)
        Me.Panel2.Controls.Add(Me.Label78)
        Me.Panel2.Controls.Add(Me.Label76)
        Me.Panel2.Controls.Add(Me.radType7)
        Me.Panel2.Controls.Add(Me.radType8)
        Me.Panel2.Controls.Add(Me.radType6)
        Me.Panel2.Controls.Add(Me.radType5)
        Me.Panel2.Controls.Add(Me.radType4)
        Me.Panel2.Controls.Add(Me.radType3)
        Me.Panel2.Controls.Add(Me.radType2)
        Me.Panel2.Controls.Add(Me.radType1)
        Me.Panel2.Controls.Add(Me.radType0)
        Me.Panel2.Location = New System.Drawing.Point(8, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(404, 88)
        Me.Panel2.TabIndex = 1
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(312, 52)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(41, 12)
        Me.Label77.TabIndex = 12
        Me.Label77.Text = "被覆型"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(360, 52)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 12)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = "充填"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(272, 52)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 12)
        Me.Label79.TabIndex = 10
        Me.Label79.Text = "充填"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(356, 72)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 12)
        Me.Label81.TabIndex = 14
        Me.Label81.Text = "被覆型"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(268, 72)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(41, 12)
        Me.Label78.TabIndex = 11
        Me.Label78.Text = "被覆型"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(224, 52)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(41, 12)
        Me.Label76.TabIndex = 9
        Me.Label76.Text = "被覆型"
        '
        'radType7
        '
        Me.radType7.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType7.ImageIndex = 8
        Me.radType7.ImageList = Me.ImgSRCol
        Me.radType7.Location = New System.Drawing.Point(312, 4)
        Me.radType7.Name = "radType7"
        Me.radType7.Size = New System.Drawing.Size(40, 40)
        Me.radType7.TabIndex = 7
        Me.radType7.TabStop = True
        Me.radType7.UseVisualStyleBackColor = True
        '
        'ImgSRCol
        '
        Me.ImgSRCol.ImageStream = CType(resources.GetObject("ImgSRCol.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgSRCol.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgSRCol.Images.SetKeyName(0, "SRCol_0.bmp")
        Me.ImgSRCol.Images.SetKeyName(1, "SRCol_1.bmp")
        Me.ImgSRCol.Images.SetKeyName(2, "SRCol_2.bmp")
        Me.ImgSRCol.Images.SetKeyName(3, "SRCol_3.bmp")
        Me.ImgSRCol.Images.SetKeyName(4, "SRCol_4.bmp")
        Me.ImgSRCol.Images.SetKeyName(5, "SRCol_5.bmp")
        Me.ImgSRCol.Images.SetKeyName(6, "SRCol_6.bmp")
        Me.ImgSRCol.Images.SetKeyName(7, "SRCol_7.bmp")
        Me.ImgSRCol.Images.SetKeyName(8, "SRCol_8.bmp")
        '
        'radType8
        '
        Me.radType8.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType8.ImageIndex = 7
        Me.radType8.ImageList = Me.ImgSRCol
        Me.radType8.Location = New System.Drawing.Point(356, 4)
        Me.radType8.Name = "radType8"
        Me.radType8.Size = New System.Drawing.Size(40, 40)
        Me.radType8.TabIndex = 8
        Me.radType8.TabStop = True
        Me.radType8.UseVisualStyleBackColor = True
        '
        'radType6
        '
        Me.radType6.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType6.ImageIndex = 6
        Me.radType6.ImageList = Me.ImgSRCol
        Me.radType6.Location = New System.Drawing.Point(268, 4)
        Me.radType6.Name = "radType6"
        Me.radType6.Size = New System.Drawing.Size(40, 40)
        Me.radType6.TabIndex = 6
        Me.radType6.TabStop = True
        Me.radType6.UseVisualStyleBackColor = True
        '
        'radType5
        '
        Me.radType5.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType5.ImageIndex = 5
        Me.radType5.ImageList = Me.ImgSRCol
        Me.radType5.Location = New System.Drawing.Point(224, 4)
        Me.radType5.Name = "radType5"
        Me.radType5.Size = New System.Drawing.Size(40, 40)
        Me.radType5.TabIndex = 5
        Me.radType5.TabStop = True
        Me.radType5.UseVisualStyleBackColor = True
        '
        'radType4
        '
        Me.radType4.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType4.ImageIndex = 4
        Me.radType4.ImageList = Me.ImgSRCol
        Me.radType4.Location = New System.Drawing.Point(180, 4)
        Me.radType4.Name = "radType4"
        Me.radType4.Size = New System.Drawing.Size(40, 40)
        Me.radType4.TabIndex = 4
        Me.radType4.TabStop = True
        Me.radType4.UseVisualStyleBackColor = True
        '
        'radType3
        '
        Me.radType3.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType3.ImageIndex = 3
        Me.radType3.ImageList = Me.ImgSRCol
        Me.radType3.Location = New System.Drawing.Point(136, 4)
        Me.radType3.Name = "radType3"
        Me.radType3.Size = New System.Drawing.Size(40, 40)
        Me.radType3.TabIndex = 3
        Me.radType3.TabStop = True
        Me.radType3.UseVisualStyleBackColor = True
        '
        'radType2
        '
        Me.radType2.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType2.ImageIndex = 2
        Me.radType2.ImageList = Me.ImgSRCol
        Me.radType2.Location = New System.Drawing.Point(92, 4)
        Me.radType2.Name = "radType2"
        Me.radType2.Size = New System.Drawing.Size(40, 40)
        Me.radType2.TabIndex = 2
        Me.radType2.TabStop = True
        Me.radType2.UseVisualStyleBackColor = True
        '
        'radType1
        '
        Me.radType1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType1.ImageIndex = 1
        Me.radType1.ImageList = Me.ImgSRCol
        Me.radType1.Location = New System.Drawing.Point(48, 4)
        Me.radType1.Name = "radType1"
        Me.radType1.Size = New System.Drawing.Size(40, 40)
        Me.radType1.TabIndex = 1
        Me.radType1.TabStop = True
        Me.radType1.UseVisualStyleBackColor = True
        '
        'radType0
        '
        Me.radType0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radType0.ImageIndex = 0
        Me.radType0.ImageList = Me.ImgSRCol
        Me.radType0.Location = New System.Drawing.Point(4, 4)
        Me.radType0.Name = "radType0"
        Me.radType0.Size = New System.Drawing.Size(40, 40)
        Me.radType0.TabIndex = 0
        Me.radType0.TabStop = True
        Me.radType0.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(244, 344)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(28, 16)
        Me.Label61.TabIndex = 49
        Me.Label61.Text = "mm"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(212, 320)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(12, 14)
        Me.Label62.TabIndex = 45
        Me.Label62.Text = "t"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(180, 344)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(11, 12)
        Me.Label63.TabIndex = 47
        Me.Label63.Text = "x"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(12, 380)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(57, 12)
        Me.Label75.TabIndex = 50
        Me.Label75.Text = "使用材料"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(12, 324)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(94, 12)
        Me.Label65.TabIndex = 43
        Me.Label65.Text = "円形鋼管の場合"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(12, 276)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(94, 12)
        Me.Label84.TabIndex = 30
        Me.Label84.Text = "角形鋼管の場合"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(12, 128)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(81, 13)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "H 形鋼の場合"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(12, 8)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(53, 12)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "全体形状"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(88, 380)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 12)
        Me.Label85.TabIndex = 51
        Me.Label85.Text = "鋼材"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(148, 320)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(15, 14)
        Me.Label64.TabIndex = 44
        Me.Label64.Text = "D"
        '
        'txtDatf35
        '
        Me.txtDatf35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf35.Location = New System.Drawing.Point(192, 340)
        Me.txtDatf35.Name = "txtDatf35"
        Me.txtDatf35.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf35.TabIndex = 48
        Me.txtDatf35.Text = "Datf35"
        Me.txtDatf35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf34
        '
        Me.txtDatf34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf34.Location = New System.Drawing.Point(128, 340)
        Me.txtDatf34.Name = "txtDatf34"
        Me.txtDatf34.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf34.TabIndex = 46
        Me.txtDatf34.Text = "Datf34"
        Me.txtDatf34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(372, 296)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(23, 12)
        Me.Label66.TabIndex = 42
        Me.Label66.Text = "mm"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(340, 272)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(11, 14)
        Me.Label67.TabIndex = 34
        Me.Label67.Text = "r"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(276, 272)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(12, 14)
        Me.Label68.TabIndex = 33
        Me.Label68.Text = "t"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(208, 272)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(21, 14)
        Me.Label69.TabIndex = 32
        Me.Label69.Text = "Dy"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(144, 272)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(21, 14)
        Me.Label70.TabIndex = 31
        Me.Label70.Text = "Dx"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(308, 296)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(11, 12)
        Me.Label72.TabIndex = 40
        Me.Label72.Text = "x"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(244, 296)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(11, 12)
        Me.Label73.TabIndex = 38
        Me.Label73.Text = "x"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(180, 296)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(11, 12)
        Me.Label74.TabIndex = 36
        Me.Label74.Text = "x"
        '
        'txtDatf33
        '
        Me.txtDatf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf33.Location = New System.Drawing.Point(320, 292)
        Me.txtDatf33.Name = "txtDatf33"
        Me.txtDatf33.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf33.TabIndex = 41
        Me.txtDatf33.Text = "Datf33"
        Me.txtDatf33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf32
        '
        Me.txtDatf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf32.Location = New System.Drawing.Point(256, 292)
        Me.txtDatf32.Name = "txtDatf32"
        Me.txtDatf32.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf32.TabIndex = 39
        Me.txtDatf32.Text = "Datf32"
        Me.txtDatf32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf31
        '
        Me.txtDatf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf31.Location = New System.Drawing.Point(192, 292)
        Me.txtDatf31.Name = "txtDatf31"
        Me.txtDatf31.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf31.TabIndex = 37
        Me.txtDatf31.Text = "Datf31"
        Me.txtDatf31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf30
        '
        Me.txtDatf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf30.Location = New System.Drawing.Point(128, 292)
        Me.txtDatf30.Name = "txtDatf30"
        Me.txtDatf30.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf30.TabIndex = 35
        Me.txtDatf30.Text = "Datf30"
        Me.txtDatf30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMemb1
        '
        Me.cboMemb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb1.Location = New System.Drawing.Point(220, 180)
        Me.cboMemb1.Name = "cboMemb1"
        Me.cboMemb1.Size = New System.Drawing.Size(176, 22)
        Me.cboMemb1.TabIndex = 17
        Me.cboMemb1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(400, 212)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 26
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(332, 212)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 24
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(264, 212)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 22
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(196, 212)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 20
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(348, 208)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf27.TabIndex = 25
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(280, 208)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 23
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(212, 208)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 21
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(144, 208)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 19
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(108, 212)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 18
        Me.LabelSize1.Text = "BH -"
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(144, 180)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(68, 20)
        Me.cboShape1.TabIndex = 16
        Me.cboShape1.Tag = "1"
        '
        'LabelShape1
        '
        Me.LabelShape1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelShape1.Location = New System.Drawing.Point(100, 180)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(40, 20)
        Me.LabelShape1.TabIndex = 15
        Me.LabelShape1.Text = "Y方向"
        Me.LabelShape1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemb0
        '
        Me.cboMemb0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemb0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMemb0.Location = New System.Drawing.Point(220, 124)
        Me.cboMemb0.Name = "cboMemb0"
        Me.cboMemb0.Size = New System.Drawing.Size(176, 22)
        Me.cboMemb0.TabIndex = 5
        Me.cboMemb0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(400, 156)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 14
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(332, 156)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 12
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(264, 156)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 10
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(196, 156)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 8
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(348, 152)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 13
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(280, 152)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 11
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(212, 152)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 9
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(144, 152)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 7
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(108, 156)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 6
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(144, 124)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(68, 20)
        Me.cboShape0.TabIndex = 4
        Me.cboShape0.Tag = "0"
        '
        'LabelShape0
        '
        Me.LabelShape0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelShape0.Location = New System.Drawing.Point(100, 124)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(40, 20)
        Me.LabelShape0.TabIndex = 3
        Me.LabelShape0.Text = "X方向"
        Me.LabelShape0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(108, 244)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(157, 16)
        Me.chkWeb.TabIndex = 27
        Me.chkWeb.Text = "ウェブの曲げ耐力を考慮する"
        '
        'txtSvf1
        '
        Me.txtSvf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf1.Location = New System.Drawing.Point(348, 240)
        Me.txtSvf1.Name = "txtSvf1"
        Me.txtSvf1.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf1.TabIndex = 29
        Me.txtSvf1.Text = "Svf1"
        Me.txtSvf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSvf12
        '
        Me.LabelSvf12.AutoSize = True
        Me.LabelSvf12.Location = New System.Drawing.Point(268, 244)
        Me.LabelSvf12.Name = "LabelSvf12"
        Me.LabelSvf12.Size = New System.Drawing.Size(76, 12)
        Me.LabelSvf12.TabIndex = 28
        Me.LabelSvf12.Text = "ウェブの有効率"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(20, 64)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(57, 12)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "計算結果"
        '
        'LinkShowGraph
        '
        Me.LinkShowGraph.AutoSize = True
        Me.LinkShowGraph.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkShowGraph.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkShowGraph.Location = New System.Drawing.Point(184, 464)
        Me.LinkShowGraph.Name = "LinkShowGraph"
        Me.LinkShowGraph.Size = New System.Drawing.Size(75, 12)
        Me.LinkShowGraph.TabIndex = 7
        Me.LinkShowGraph.TabStop = True
        Me.LinkShowGraph.Text = "耐力線の表示"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 639)
        Me.Controls.Add(Me.LinkShowGraph)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.TabControl1)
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
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageInp1.ResumeLayout(False)
        Me.TabPageInp1.PerformLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
