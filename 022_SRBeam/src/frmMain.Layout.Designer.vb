Option Explicit On
Imports System.IO.File
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windowsフォーム デザイナで生成されたコード "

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
        Me.lblResf63 = New System.Windows.Forms.Label()
        Me.lblResf64 = New System.Windows.Forms.Label()
        Me.lblResf62 = New System.Windows.Forms.Label()
        Me.lblResf61 = New System.Windows.Forms.Label()
        Me.lblResf60 = New System.Windows.Forms.Label()
        Me.lblResf59 = New System.Windows.Forms.Label()
        Me.lblResf56 = New System.Windows.Forms.Label()
        Me.lblResf58 = New System.Windows.Forms.Label()
        Me.lblResf54 = New System.Windows.Forms.Label()
        Me.lblResf57 = New System.Windows.Forms.Label()
        Me.lblResf55 = New System.Windows.Forms.Label()
        Me.lblResf53 = New System.Windows.Forms.Label()
        Me.lblResf52 = New System.Windows.Forms.Label()
        Me.lblResf51 = New System.Windows.Forms.Label()
        Me.lblResf48 = New System.Windows.Forms.Label()
        Me.lblResf50 = New System.Windows.Forms.Label()
        Me.lblResf46 = New System.Windows.Forms.Label()
        Me.lblResf49 = New System.Windows.Forms.Label()
        Me.lblResf47 = New System.Windows.Forms.Label()
        Me.lblResf45 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelrM0 = New System.Windows.Forms.Label()
        Me.lblResf44 = New System.Windows.Forms.Label()
        Me.lblResf43 = New System.Windows.Forms.Label()
        Me.lblResf40 = New System.Windows.Forms.Label()
        Me.lblResf42 = New System.Windows.Forms.Label()
        Me.lblResf36 = New System.Windows.Forms.Label()
        Me.lblResf38 = New System.Windows.Forms.Label()
        Me.lblResf41 = New System.Windows.Forms.Label()
        Me.lblResf39 = New System.Windows.Forms.Label()
        Me.lblResf37 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.LabelQLR_RC = New System.Windows.Forms.Label()
        Me.LabelPos5 = New System.Windows.Forms.Label()
        Me.LabelsM0 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelPw = New System.Windows.Forms.Label()
        Me.LabelQSR_S = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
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
        Me.LabelQLR_S = New System.Windows.Forms.Label()
        Me.LabelMSR1 = New System.Windows.Forms.Label()
        Me.LabelMLR = New System.Windows.Forms.Label()
        Me.LabelQS = New System.Windows.Forms.Label()
        Me.LabelMS = New System.Windows.Forms.Label()
        Me.LabelPos3 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.LabelMSR2 = New System.Windows.Forms.Label()
        Me.LabelPos1 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.LabelQSR_RC = New System.Windows.Forms.Label()
        Me.LabelPos4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageInp1 = New System.Windows.Forms.TabPage()
        Me.txtDati12 = New System.Windows.Forms.NumericUpDown()
        Me.txtQs0 = New System.Windows.Forms.TextBox()
        Me.txtDati13 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati14 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati15 = New System.Windows.Forms.NumericUpDown()
        Me.lblQs0 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkHunch = New System.Windows.Forms.CheckBox()
        Me.txtDati16 = New System.Windows.Forms.NumericUpDown()
        Me.cboQS = New System.Windows.Forms.ComboBox()
        Me.cboFace = New System.Windows.Forms.ComboBox()
        Me.chkTanbu0 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtDati17 = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboBar1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati8 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboBar2 = New System.Windows.Forms.ComboBox()
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati10 = New System.Windows.Forms.NumericUpDown()
        Me.txtDati11 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.txtDummy6 = New System.Windows.Forms.TextBox()
        Me.txtDummy5 = New System.Windows.Forms.TextBox()
        Me.txtDummy4 = New System.Windows.Forms.TextBox()
        Me.txtDummy3 = New System.Windows.Forms.TextBox()
        Me.txtDummy2 = New System.Windows.Forms.TextBox()
        Me.txtDummy1 = New System.Windows.Forms.TextBox()
        Me.txtDatf114 = New System.Windows.Forms.TextBox()
        Me.txtDatf113 = New System.Windows.Forms.TextBox()
        Me.txtDatf112 = New System.Windows.Forms.TextBox()
        Me.txtDatf111 = New System.Windows.Forms.TextBox()
        Me.txtDatf110 = New System.Windows.Forms.TextBox()
        Me.cboTanbu1 = New System.Windows.Forms.ComboBox()
        Me.cboTanbu0 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.txtDatf15 = New System.Windows.Forms.TextBox()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtDatf13 = New System.Windows.Forms.TextBox()
        Me.txtDatf14 = New System.Windows.Forms.TextBox()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtDatf16 = New System.Windows.Forms.TextBox()
        Me.txtDatf17 = New System.Windows.Forms.TextBox()
        Me.txtDatf18 = New System.Windows.Forms.TextBox()
        Me.txtDatf19 = New System.Windows.Forms.TextBox()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf116 = New System.Windows.Forms.TextBox()
        Me.txtDatf117 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDatf115 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPageInp2 = New System.Windows.Forms.TabPage()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.chkCon = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtKaburi = New System.Windows.Forms.TextBox()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LabelSteelMat1 = New System.Windows.Forms.Label()
        Me.cboSteelMat1 = New System.Windows.Forms.ComboBox()
        Me.LabelSteelMat0 = New System.Windows.Forms.Label()
        Me.cboSteelMat0 = New System.Windows.Forms.ComboBox()
        Me.chkTanbu2 = New System.Windows.Forms.CheckBox()
        Me.chkTanbu1 = New System.Windows.Forms.CheckBox()
        Me.cboMem2 = New System.Windows.Forms.ComboBox()
        Me.LabelMM2 = New System.Windows.Forms.Label()
        Me.LabelX23 = New System.Windows.Forms.Label()
        Me.LabelX22 = New System.Windows.Forms.Label()
        Me.LabelX21 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtDatf211 = New System.Windows.Forms.TextBox()
        Me.txtDatf210 = New System.Windows.Forms.TextBox()
        Me.txtDatf29 = New System.Windows.Forms.TextBox()
        Me.txtDatf28 = New System.Windows.Forms.TextBox()
        Me.LabelSize2 = New System.Windows.Forms.Label()
        Me.cboShape2 = New System.Windows.Forms.ComboBox()
        Me.LabelShape2 = New System.Windows.Forms.Label()
        Me.cboMem1 = New System.Windows.Forms.ComboBox()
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
        Me.cboMem0 = New System.Windows.Forms.ComboBox()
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
        Me.LabelLj2 = New System.Windows.Forms.Label()
        Me.txtDatf118 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtDatf119 = New System.Windows.Forms.TextBox()
        Me.LabelLj1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.chkJoint = New System.Windows.Forms.CheckBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.LabelBolt = New System.Windows.Forms.Label()
        Me.cboBolt = New System.Windows.Forms.ComboBox()
        Me.LabelSvf12 = New System.Windows.Forms.Label()
        Me.txtSvf12 = New System.Windows.Forms.TextBox()
        Me.LabelSvf13 = New System.Windows.Forms.Label()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.txtSvf13 = New System.Windows.Forms.TextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageInp1.SuspendLayout()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInp2.SuspendLayout()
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
        Me.MenuStrip1.TabIndex = 7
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
        Me.mnuNew.ShortcutKeys = System.Windows.Forms.Keys.N Or System.Windows.Forms.Keys.Control
        Me.mnuNew.Size = New System.Drawing.Size(219, 26)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control
        Me.mnuOpen.Size = New System.Drawing.Size(219, 26)
        Me.mnuOpen.Text = "開く(&O)..."
        '
        'mnuName
        '
        Me.mnuName.Name = "mnuName"
        Me.mnuName.ShortcutKeys = System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Control
        Me.mnuName.Size = New System.Drawing.Size(219, 26)
        Me.mnuName.Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = System.Windows.Forms.Keys.S Or System.Windows.Forms.Keys.Control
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
        Me.mnuPrint.ShortcutKeys = System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control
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
        Me.lblWarning.Location = New System.Drawing.Point(64, 464)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(248, 20)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "Warning"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 464)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 14)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "情報"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.PanelResult.Controls.Add(Me.lblResf63)
        Me.PanelResult.Controls.Add(Me.lblResf64)
        Me.PanelResult.Controls.Add(Me.lblResf62)
        Me.PanelResult.Controls.Add(Me.lblResf61)
        Me.PanelResult.Controls.Add(Me.lblResf60)
        Me.PanelResult.Controls.Add(Me.lblResf59)
        Me.PanelResult.Controls.Add(Me.lblResf56)
        Me.PanelResult.Controls.Add(Me.lblResf58)
        Me.PanelResult.Controls.Add(Me.lblResf54)
        Me.PanelResult.Controls.Add(Me.lblResf57)
        Me.PanelResult.Controls.Add(Me.lblResf55)
        Me.PanelResult.Controls.Add(Me.lblResf53)
        Me.PanelResult.Controls.Add(Me.lblResf52)
        Me.PanelResult.Controls.Add(Me.lblResf51)
        Me.PanelResult.Controls.Add(Me.lblResf48)
        Me.PanelResult.Controls.Add(Me.lblResf50)
        Me.PanelResult.Controls.Add(Me.lblResf46)
        Me.PanelResult.Controls.Add(Me.lblResf49)
        Me.PanelResult.Controls.Add(Me.lblResf47)
        Me.PanelResult.Controls.Add(Me.lblResf45)
        Me.PanelResult.Controls.Add(Me.Label35)
        Me.PanelResult.Controls.Add(Me.LabelrM0)
        Me.PanelResult.Controls.Add(Me.lblResf44)
        Me.PanelResult.Controls.Add(Me.lblResf43)
        Me.PanelResult.Controls.Add(Me.lblResf40)
        Me.PanelResult.Controls.Add(Me.lblResf42)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf38)
        Me.PanelResult.Controls.Add(Me.lblResf41)
        Me.PanelResult.Controls.Add(Me.lblResf39)
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.LabelQLR_RC)
        Me.PanelResult.Controls.Add(Me.LabelPos5)
        Me.PanelResult.Controls.Add(Me.LabelsM0)
        Me.PanelResult.Controls.Add(Me.Label28)
        Me.PanelResult.Controls.Add(Me.Label49)
        Me.PanelResult.Controls.Add(Me.Label39)
        Me.PanelResult.Controls.Add(Me.Label38)
        Me.PanelResult.Controls.Add(Me.Label16)
        Me.PanelResult.Controls.Add(Me.Label48)
        Me.PanelResult.Controls.Add(Me.Label37)
        Me.PanelResult.Controls.Add(Me.Label34)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.LabelQSR_S)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf28)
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
        Me.PanelResult.Controls.Add(Me.LabelQLR_S)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelMS)
        Me.PanelResult.Controls.Add(Me.LabelPos3)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.LabelMSR2)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.LabelQSR_RC)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Location = New System.Drawing.Point(12, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(304, 364)
        Me.PanelResult.TabIndex = 1
        '
        'lblResf63
        '
        Me.lblResf63.BackColor = System.Drawing.Color.White
        Me.lblResf63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf63.Location = New System.Drawing.Point(212, 336)
        Me.lblResf63.Name = "lblResf63"
        Me.lblResf63.Size = New System.Drawing.Size(40, 16)
        Me.lblResf63.TabIndex = 210
        Me.lblResf63.Text = "63"
        Me.lblResf63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf64
        '
        Me.lblResf64.BackColor = System.Drawing.Color.White
        Me.lblResf64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf64.Location = New System.Drawing.Point(256, 336)
        Me.lblResf64.Name = "lblResf64"
        Me.lblResf64.Size = New System.Drawing.Size(40, 16)
        Me.lblResf64.TabIndex = 209
        Me.lblResf64.Text = "64"
        Me.lblResf64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf62
        '
        Me.lblResf62.BackColor = System.Drawing.Color.White
        Me.lblResf62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf62.Location = New System.Drawing.Point(168, 336)
        Me.lblResf62.Name = "lblResf62"
        Me.lblResf62.Size = New System.Drawing.Size(40, 16)
        Me.lblResf62.TabIndex = 208
        Me.lblResf62.Text = "62"
        Me.lblResf62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf61
        '
        Me.lblResf61.BackColor = System.Drawing.Color.White
        Me.lblResf61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf61.Location = New System.Drawing.Point(124, 336)
        Me.lblResf61.Name = "lblResf61"
        Me.lblResf61.Size = New System.Drawing.Size(40, 16)
        Me.lblResf61.TabIndex = 207
        Me.lblResf61.Text = "61"
        Me.lblResf61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf60
        '
        Me.lblResf60.BackColor = System.Drawing.Color.White
        Me.lblResf60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf60.Location = New System.Drawing.Point(80, 336)
        Me.lblResf60.Name = "lblResf60"
        Me.lblResf60.Size = New System.Drawing.Size(40, 16)
        Me.lblResf60.TabIndex = 206
        Me.lblResf60.Text = "60"
        Me.lblResf60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf59
        '
        Me.lblResf59.BackColor = System.Drawing.Color.White
        Me.lblResf59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf59.Location = New System.Drawing.Point(256, 292)
        Me.lblResf59.Name = "lblResf59"
        Me.lblResf59.Size = New System.Drawing.Size(40, 16)
        Me.lblResf59.TabIndex = 205
        Me.lblResf59.Text = "59"
        Me.lblResf59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf56
        '
        Me.lblResf56.BackColor = System.Drawing.Color.White
        Me.lblResf56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf56.Location = New System.Drawing.Point(124, 292)
        Me.lblResf56.Name = "lblResf56"
        Me.lblResf56.Size = New System.Drawing.Size(40, 16)
        Me.lblResf56.TabIndex = 204
        Me.lblResf56.Text = "56"
        Me.lblResf56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf58
        '
        Me.lblResf58.BackColor = System.Drawing.Color.White
        Me.lblResf58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf58.Location = New System.Drawing.Point(212, 292)
        Me.lblResf58.Name = "lblResf58"
        Me.lblResf58.Size = New System.Drawing.Size(40, 16)
        Me.lblResf58.TabIndex = 203
        Me.lblResf58.Text = "58"
        Me.lblResf58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf54
        '
        Me.lblResf54.BackColor = System.Drawing.Color.White
        Me.lblResf54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf54.Location = New System.Drawing.Point(256, 272)
        Me.lblResf54.Name = "lblResf54"
        Me.lblResf54.Size = New System.Drawing.Size(40, 16)
        Me.lblResf54.TabIndex = 202
        Me.lblResf54.Text = "54"
        Me.lblResf54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf57
        '
        Me.lblResf57.BackColor = System.Drawing.Color.White
        Me.lblResf57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf57.Location = New System.Drawing.Point(168, 292)
        Me.lblResf57.Name = "lblResf57"
        Me.lblResf57.Size = New System.Drawing.Size(40, 16)
        Me.lblResf57.TabIndex = 201
        Me.lblResf57.Text = "57"
        Me.lblResf57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf55
        '
        Me.lblResf55.BackColor = System.Drawing.Color.White
        Me.lblResf55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf55.Location = New System.Drawing.Point(80, 292)
        Me.lblResf55.Name = "lblResf55"
        Me.lblResf55.Size = New System.Drawing.Size(40, 16)
        Me.lblResf55.TabIndex = 200
        Me.lblResf55.Text = "55"
        Me.lblResf55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf53
        '
        Me.lblResf53.BackColor = System.Drawing.Color.White
        Me.lblResf53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf53.Location = New System.Drawing.Point(212, 272)
        Me.lblResf53.Name = "lblResf53"
        Me.lblResf53.Size = New System.Drawing.Size(40, 16)
        Me.lblResf53.TabIndex = 199
        Me.lblResf53.Text = "53"
        Me.lblResf53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf52
        '
        Me.lblResf52.BackColor = System.Drawing.Color.White
        Me.lblResf52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf52.Location = New System.Drawing.Point(168, 272)
        Me.lblResf52.Name = "lblResf52"
        Me.lblResf52.Size = New System.Drawing.Size(40, 16)
        Me.lblResf52.TabIndex = 198
        Me.lblResf52.Text = "52"
        Me.lblResf52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf51
        '
        Me.lblResf51.BackColor = System.Drawing.Color.White
        Me.lblResf51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf51.Location = New System.Drawing.Point(124, 272)
        Me.lblResf51.Name = "lblResf51"
        Me.lblResf51.Size = New System.Drawing.Size(40, 16)
        Me.lblResf51.TabIndex = 197
        Me.lblResf51.Text = "51"
        Me.lblResf51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf48
        '
        Me.lblResf48.BackColor = System.Drawing.Color.White
        Me.lblResf48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf48.Location = New System.Drawing.Point(212, 252)
        Me.lblResf48.Name = "lblResf48"
        Me.lblResf48.Size = New System.Drawing.Size(40, 16)
        Me.lblResf48.TabIndex = 196
        Me.lblResf48.Text = "48"
        Me.lblResf48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf50
        '
        Me.lblResf50.BackColor = System.Drawing.Color.White
        Me.lblResf50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf50.Location = New System.Drawing.Point(80, 272)
        Me.lblResf50.Name = "lblResf50"
        Me.lblResf50.Size = New System.Drawing.Size(40, 16)
        Me.lblResf50.TabIndex = 195
        Me.lblResf50.Text = "50"
        Me.lblResf50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf46
        '
        Me.lblResf46.BackColor = System.Drawing.Color.White
        Me.lblResf46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf46.Location = New System.Drawing.Point(124, 252)
        Me.lblResf46.Name = "lblResf46"
        Me.lblResf46.Size = New System.Drawing.Size(40, 16)
        Me.lblResf46.TabIndex = 194
        Me.lblResf46.Text = "46"
        Me.lblResf46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf49
        '
        Me.lblResf49.BackColor = System.Drawing.Color.White
        Me.lblResf49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf49.Location = New System.Drawing.Point(256, 252)
        Me.lblResf49.Name = "lblResf49"
        Me.lblResf49.Size = New System.Drawing.Size(40, 16)
        Me.lblResf49.TabIndex = 193
        Me.lblResf49.Text = "49"
        Me.lblResf49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf47
        '
        Me.lblResf47.BackColor = System.Drawing.Color.White
        Me.lblResf47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf47.Location = New System.Drawing.Point(168, 252)
        Me.lblResf47.Name = "lblResf47"
        Me.lblResf47.Size = New System.Drawing.Size(40, 16)
        Me.lblResf47.TabIndex = 192
        Me.lblResf47.Text = "47"
        Me.lblResf47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf45
        '
        Me.lblResf45.BackColor = System.Drawing.Color.White
        Me.lblResf45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf45.Location = New System.Drawing.Point(80, 252)
        Me.lblResf45.Name = "lblResf45"
        Me.lblResf45.Size = New System.Drawing.Size(40, 16)
        Me.lblResf45.TabIndex = 191
        Me.lblResf45.Text = "45"
        Me.lblResf45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(12, 292)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 14)
        Me.Label35.TabIndex = 190
        Me.Label35.Text = "sMd / M"
        '
        'LabelrM0
        '
        Me.LabelrM0.AutoSize = True
        Me.LabelrM0.BackColor = System.Drawing.Color.Transparent
        Me.LabelrM0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelrM0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelrM0.Location = New System.Drawing.Point(12, 272)
        Me.LabelrM0.Name = "LabelrM0"
        Me.LabelrM0.Size = New System.Drawing.Size(27, 14)
        Me.LabelrM0.TabIndex = 189
        Me.LabelrM0.Text = "rMo"
        '
        'lblResf44
        '
        Me.lblResf44.BackColor = System.Drawing.Color.White
        Me.lblResf44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf44.Location = New System.Drawing.Point(256, 208)
        Me.lblResf44.Name = "lblResf44"
        Me.lblResf44.Size = New System.Drawing.Size(40, 16)
        Me.lblResf44.TabIndex = 188
        Me.lblResf44.Text = "44"
        Me.lblResf44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf43
        '
        Me.lblResf43.BackColor = System.Drawing.Color.White
        Me.lblResf43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf43.Location = New System.Drawing.Point(212, 208)
        Me.lblResf43.Name = "lblResf43"
        Me.lblResf43.Size = New System.Drawing.Size(40, 16)
        Me.lblResf43.TabIndex = 187
        Me.lblResf43.Text = "43"
        Me.lblResf43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf40
        '
        Me.lblResf40.BackColor = System.Drawing.Color.White
        Me.lblResf40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf40.Location = New System.Drawing.Point(80, 208)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(40, 16)
        Me.lblResf40.TabIndex = 186
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf42
        '
        Me.lblResf42.BackColor = System.Drawing.Color.White
        Me.lblResf42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf42.Location = New System.Drawing.Point(168, 208)
        Me.lblResf42.Name = "lblResf42"
        Me.lblResf42.Size = New System.Drawing.Size(40, 16)
        Me.lblResf42.TabIndex = 185
        Me.lblResf42.Text = "42"
        Me.lblResf42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.White
        Me.lblResf36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf36.Location = New System.Drawing.Point(124, 188)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(40, 16)
        Me.lblResf36.TabIndex = 184
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.White
        Me.lblResf38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf38.Location = New System.Drawing.Point(212, 188)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(40, 16)
        Me.lblResf38.TabIndex = 183
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf41
        '
        Me.lblResf41.BackColor = System.Drawing.Color.White
        Me.lblResf41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf41.Location = New System.Drawing.Point(124, 208)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(40, 16)
        Me.lblResf41.TabIndex = 182
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.White
        Me.lblResf39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf39.Location = New System.Drawing.Point(256, 188)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(40, 16)
        Me.lblResf39.TabIndex = 181
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.White
        Me.lblResf37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf37.Location = New System.Drawing.Point(168, 188)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(40, 16)
        Me.lblResf37.TabIndex = 180
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.White
        Me.lblResf35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf35.Location = New System.Drawing.Point(80, 188)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(40, 16)
        Me.lblResf35.TabIndex = 179
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf33.Location = New System.Drawing.Point(212, 168)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(40, 16)
        Me.lblResf33.TabIndex = 178
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.White
        Me.lblResf34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf34.Location = New System.Drawing.Point(256, 168)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(40, 16)
        Me.lblResf34.TabIndex = 177
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.White
        Me.lblResf32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf32.Location = New System.Drawing.Point(168, 168)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(40, 16)
        Me.lblResf32.TabIndex = 176
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelQLR_RC
        '
        Me.LabelQLR_RC.AutoSize = True
        Me.LabelQLR_RC.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR_RC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR_RC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR_RC.Location = New System.Drawing.Point(12, 168)
        Me.LabelQLR_RC.Name = "LabelQLR_RC"
        Me.LabelQLR_RC.Size = New System.Drawing.Size(58, 14)
        Me.LabelQLR_RC.TabIndex = 175
        Me.LabelQLR_RC.Text = "QL ( RC )"
        '
        'LabelPos5
        '
        Me.LabelPos5.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos5.Location = New System.Drawing.Point(256, 8)
        Me.LabelPos5.Name = "LabelPos5"
        Me.LabelPos5.Size = New System.Drawing.Size(40, 16)
        Me.LabelPos5.TabIndex = 174
        Me.LabelPos5.Text = "右端"
        Me.LabelPos5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelsM0
        '
        Me.LabelsM0.AutoSize = True
        Me.LabelsM0.BackColor = System.Drawing.Color.Transparent
        Me.LabelsM0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelsM0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelsM0.Location = New System.Drawing.Point(12, 252)
        Me.LabelsM0.Name = "LabelsM0"
        Me.LabelsM0.Size = New System.Drawing.Size(28, 14)
        Me.LabelsM0.TabIndex = 171
        Me.LabelsM0.Text = "sMo"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(40, 46)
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
        Me.Label49.Location = New System.Drawing.Point(40, 338)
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
        Me.Label39.Location = New System.Drawing.Point(40, 254)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 12)
        Me.Label39.TabIndex = 170
        Me.Label39.Text = "kN･m"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(40, 274)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 12)
        Me.Label38.TabIndex = 170
        Me.Label38.Text = "kN･m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(40, 26)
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
        Me.Label48.Location = New System.Drawing.Point(12, 320)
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
        Me.Label37.Location = New System.Drawing.Point(12, 236)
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
        Me.Label34.Location = New System.Drawing.Point(12, 72)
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
        Me.Label31.Location = New System.Drawing.Point(12, 8)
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
        Me.LabelPw.Location = New System.Drawing.Point(12, 336)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(24, 14)
        Me.LabelPw.TabIndex = 170
        Me.LabelPw.Text = "pw"
        '
        'LabelQSR_S
        '
        Me.LabelQSR_S.AutoSize = True
        Me.LabelQSR_S.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR_S.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR_S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR_S.Location = New System.Drawing.Point(12, 188)
        Me.LabelQSR_S.Name = "LabelQSR_S"
        Me.LabelQSR_S.Size = New System.Drawing.Size(52, 14)
        Me.LabelQSR_S.TabIndex = 169
        Me.LabelQSR_S.Text = "QS ( S )"
        Me.LabelQSR_S.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.White
        Me.lblResf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf29.Location = New System.Drawing.Point(256, 148)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(40, 16)
        Me.lblResf29.TabIndex = 166
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf26.Location = New System.Drawing.Point(124, 148)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(40, 16)
        Me.lblResf26.TabIndex = 165
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf28.Location = New System.Drawing.Point(212, 148)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(40, 16)
        Me.lblResf28.TabIndex = 164
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf24.Location = New System.Drawing.Point(256, 128)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(40, 16)
        Me.lblResf24.TabIndex = 163
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf27.Location = New System.Drawing.Point(168, 148)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(40, 16)
        Me.lblResf27.TabIndex = 162
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf25.Location = New System.Drawing.Point(80, 148)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(40, 16)
        Me.lblResf25.TabIndex = 161
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf23.Location = New System.Drawing.Point(212, 128)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(40, 16)
        Me.lblResf23.TabIndex = 160
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf22.Location = New System.Drawing.Point(168, 128)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(40, 16)
        Me.lblResf22.TabIndex = 159
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf21.Location = New System.Drawing.Point(124, 128)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(40, 16)
        Me.lblResf21.TabIndex = 158
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf18.Location = New System.Drawing.Point(212, 108)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(40, 16)
        Me.lblResf18.TabIndex = 157
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf20.Location = New System.Drawing.Point(80, 128)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(40, 16)
        Me.lblResf20.TabIndex = 156
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf16.Location = New System.Drawing.Point(124, 108)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(40, 16)
        Me.lblResf16.TabIndex = 155
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf19.Location = New System.Drawing.Point(256, 108)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(40, 16)
        Me.lblResf19.TabIndex = 154
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf17.Location = New System.Drawing.Point(168, 108)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(40, 16)
        Me.lblResf17.TabIndex = 153
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf15.Location = New System.Drawing.Point(80, 108)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(40, 16)
        Me.lblResf15.TabIndex = 152
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf14.Location = New System.Drawing.Point(256, 88)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf14.TabIndex = 151
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf13.Location = New System.Drawing.Point(212, 88)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(40, 16)
        Me.lblResf13.TabIndex = 150
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf10.Location = New System.Drawing.Point(80, 88)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(40, 16)
        Me.lblResf10.TabIndex = 149
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf12.Location = New System.Drawing.Point(168, 88)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 148
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf6.Location = New System.Drawing.Point(124, 44)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(40, 16)
        Me.lblResf6.TabIndex = 147
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf8.Location = New System.Drawing.Point(212, 44)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(40, 16)
        Me.lblResf8.TabIndex = 146
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf11.Location = New System.Drawing.Point(124, 88)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(40, 16)
        Me.lblResf11.TabIndex = 145
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf9.Location = New System.Drawing.Point(256, 44)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 144
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf7.Location = New System.Drawing.Point(168, 44)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf7.TabIndex = 143
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf5.Location = New System.Drawing.Point(80, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(40, 16)
        Me.lblResf5.TabIndex = 142
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf3.Location = New System.Drawing.Point(212, 24)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(40, 16)
        Me.lblResf3.TabIndex = 141
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelQLR_S
        '
        Me.LabelQLR_S.AutoSize = True
        Me.LabelQLR_S.BackColor = System.Drawing.Color.Transparent
        Me.LabelQLR_S.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQLR_S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQLR_S.Location = New System.Drawing.Point(12, 148)
        Me.LabelQLR_S.Name = "LabelQLR_S"
        Me.LabelQLR_S.Size = New System.Drawing.Size(51, 14)
        Me.LabelQLR_S.TabIndex = 140
        Me.LabelQLR_S.Text = "QL ( S )"
        Me.LabelQLR_S.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSR1
        '
        Me.LabelMSR1.AutoSize = True
        Me.LabelMSR1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR1.Location = New System.Drawing.Point(12, 108)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(35, 14)
        Me.LabelMSR1.TabIndex = 139
        Me.LabelMSR1.Text = "MS上"
        Me.LabelMSR1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMLR
        '
        Me.LabelMLR.AutoSize = True
        Me.LabelMLR.BackColor = System.Drawing.Color.Transparent
        Me.LabelMLR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMLR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMLR.Location = New System.Drawing.Point(12, 88)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(22, 14)
        Me.LabelMLR.TabIndex = 138
        Me.LabelMLR.Text = "ML"
        Me.LabelMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQS
        '
        Me.LabelQS.AutoSize = True
        Me.LabelQS.BackColor = System.Drawing.Color.Transparent
        Me.LabelQS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQS.Location = New System.Drawing.Point(12, 44)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(23, 14)
        Me.LabelQS.TabIndex = 136
        Me.LabelQS.Text = "QS"
        Me.LabelQS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMS
        '
        Me.LabelMS.AutoSize = True
        Me.LabelMS.BackColor = System.Drawing.Color.Transparent
        Me.LabelMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMS.Location = New System.Drawing.Point(12, 24)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(23, 14)
        Me.LabelMS.TabIndex = 135
        Me.LabelMS.Text = "MS"
        Me.LabelMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPos3
        '
        Me.LabelPos3.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos3.Location = New System.Drawing.Point(168, 8)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(40, 16)
        Me.LabelPos3.TabIndex = 133
        Me.LabelPos3.Text = "中央"
        Me.LabelPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPos2
        '
        Me.LabelPos2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos2.Location = New System.Drawing.Point(124, 8)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(40, 16)
        Me.LabelPos2.TabIndex = 132
        Me.LabelPos2.Text = "継手"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelMSR2
        '
        Me.LabelMSR2.AutoSize = True
        Me.LabelMSR2.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSR2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMSR2.Location = New System.Drawing.Point(12, 128)
        Me.LabelMSR2.Name = "LabelMSR2"
        Me.LabelMSR2.Size = New System.Drawing.Size(35, 14)
        Me.LabelMSR2.TabIndex = 131
        Me.LabelMSR2.Text = "MS下"
        Me.LabelMSR2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPos1
        '
        Me.LabelPos1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos1.Location = New System.Drawing.Point(80, 8)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(40, 16)
        Me.LabelPos1.TabIndex = 130
        Me.LabelPos1.Text = "左端"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf4.Location = New System.Drawing.Point(256, 24)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(40, 16)
        Me.lblResf4.TabIndex = 129
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf2.Location = New System.Drawing.Point(168, 24)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2.TabIndex = 128
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf1.Location = New System.Drawing.Point(124, 24)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(40, 16)
        Me.lblResf1.TabIndex = 126
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf0.Location = New System.Drawing.Point(80, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(40, 16)
        Me.lblResf0.TabIndex = 124
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.White
        Me.lblResf30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf30.Location = New System.Drawing.Point(80, 168)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(40, 16)
        Me.lblResf30.TabIndex = 167
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResf31.Location = New System.Drawing.Point(124, 168)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(40, 16)
        Me.lblResf31.TabIndex = 168
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelQSR_RC
        '
        Me.LabelQSR_RC.AutoSize = True
        Me.LabelQSR_RC.BackColor = System.Drawing.Color.Transparent
        Me.LabelQSR_RC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQSR_RC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQSR_RC.Location = New System.Drawing.Point(12, 208)
        Me.LabelQSR_RC.Name = "LabelQSR_RC"
        Me.LabelQSR_RC.Size = New System.Drawing.Size(59, 14)
        Me.LabelQSR_RC.TabIndex = 125
        Me.LabelQSR_RC.Text = "QS ( RC )"
        '
        'LabelPos4
        '
        Me.LabelPos4.BackColor = System.Drawing.Color.Transparent
        Me.LabelPos4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPos4.Location = New System.Drawing.Point(212, 8)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(40, 16)
        Me.LabelPos4.TabIndex = 127
        Me.LabelPos4.Text = "継手"
        Me.LabelPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageInp1)
        Me.TabControl1.Controls.Add(Me.TabPageInp2)
        Me.TabControl1.Location = New System.Drawing.Point(324, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(400, 556)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPageInp1
        '
        Me.TabPageInp1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageInp1.Controls.Add(Me.txtDati12)
        Me.TabPageInp1.Controls.Add(Me.txtQs0)
        Me.TabPageInp1.Controls.Add(Me.txtDati13)
        Me.TabPageInp1.Controls.Add(Me.txtDati14)
        Me.TabPageInp1.Controls.Add(Me.txtDati15)
        Me.TabPageInp1.Controls.Add(Me.lblQs0)
        Me.TabPageInp1.Controls.Add(Me.Label29)
        Me.TabPageInp1.Controls.Add(Me.Label30)
        Me.TabPageInp1.Controls.Add(Me.chkHunch)
        Me.TabPageInp1.Controls.Add(Me.txtDati16)
        Me.TabPageInp1.Controls.Add(Me.cboQS)
        Me.TabPageInp1.Controls.Add(Me.cboFace)
        Me.TabPageInp1.Controls.Add(Me.chkTanbu0)
        Me.TabPageInp1.Controls.Add(Me.Label27)
        Me.TabPageInp1.Controls.Add(Me.txtDati17)
        Me.TabPageInp1.Controls.Add(Me.Label51)
        Me.TabPageInp1.Controls.Add(Me.Label11)
        Me.TabPageInp1.Controls.Add(Me.Label14)
        Me.TabPageInp1.Controls.Add(Me.cboBar1)
        Me.TabPageInp1.Controls.Add(Me.Label18)
        Me.TabPageInp1.Controls.Add(Me.Label19)
        Me.TabPageInp1.Controls.Add(Me.Label13)
        Me.TabPageInp1.Controls.Add(Me.Label17)
        Me.TabPageInp1.Controls.Add(Me.txtDati0)
        Me.TabPageInp1.Controls.Add(Me.txtDati1)
        Me.TabPageInp1.Controls.Add(Me.txtDati2)
        Me.TabPageInp1.Controls.Add(Me.txtDati3)
        Me.TabPageInp1.Controls.Add(Me.txtDati6)
        Me.TabPageInp1.Controls.Add(Me.txtDati7)
        Me.TabPageInp1.Controls.Add(Me.txtDati8)
        Me.TabPageInp1.Controls.Add(Me.txtDati9)
        Me.TabPageInp1.Controls.Add(Me.Label21)
        Me.TabPageInp1.Controls.Add(Me.Label23)
        Me.TabPageInp1.Controls.Add(Me.Label12)
        Me.TabPageInp1.Controls.Add(Me.Label15)
        Me.TabPageInp1.Controls.Add(Me.Label32)
        Me.TabPageInp1.Controls.Add(Me.cboBar2)
        Me.TabPageInp1.Controls.Add(Me.txtDati4)
        Me.TabPageInp1.Controls.Add(Me.txtDati5)
        Me.TabPageInp1.Controls.Add(Me.txtDati10)
        Me.TabPageInp1.Controls.Add(Me.txtDati11)
        Me.TabPageInp1.Controls.Add(Me.Label33)
        Me.TabPageInp1.Controls.Add(Me.txtDatf12)
        Me.TabPageInp1.Controls.Add(Me.txtDummy6)
        Me.TabPageInp1.Controls.Add(Me.txtDummy5)
        Me.TabPageInp1.Controls.Add(Me.txtDummy4)
        Me.TabPageInp1.Controls.Add(Me.txtDummy3)
        Me.TabPageInp1.Controls.Add(Me.txtDummy2)
        Me.TabPageInp1.Controls.Add(Me.txtDummy1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf114)
        Me.TabPageInp1.Controls.Add(Me.txtDatf113)
        Me.TabPageInp1.Controls.Add(Me.txtDatf112)
        Me.TabPageInp1.Controls.Add(Me.txtDatf111)
        Me.TabPageInp1.Controls.Add(Me.txtDatf110)
        Me.TabPageInp1.Controls.Add(Me.cboTanbu1)
        Me.TabPageInp1.Controls.Add(Me.cboTanbu0)
        Me.TabPageInp1.Controls.Add(Me.Label1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf10)
        Me.TabPageInp1.Controls.Add(Me.lblDatf0)
        Me.TabPageInp1.Controls.Add(Me.txtDatf11)
        Me.TabPageInp1.Controls.Add(Me.lblDatf1)
        Me.TabPageInp1.Controls.Add(Me.txtDatf15)
        Me.TabPageInp1.Controls.Add(Me.lblDatf5)
        Me.TabPageInp1.Controls.Add(Me.Label3)
        Me.TabPageInp1.Controls.Add(Me.Label6)
        Me.TabPageInp1.Controls.Add(Me.Label25)
        Me.TabPageInp1.Controls.Add(Me.txtDatf13)
        Me.TabPageInp1.Controls.Add(Me.txtDatf14)
        Me.TabPageInp1.Controls.Add(Me.lblDatf2)
        Me.TabPageInp1.Controls.Add(Me.lblDatf3)
        Me.TabPageInp1.Controls.Add(Me.Label26)
        Me.TabPageInp1.Controls.Add(Me.txtDatf16)
        Me.TabPageInp1.Controls.Add(Me.txtDatf17)
        Me.TabPageInp1.Controls.Add(Me.txtDatf18)
        Me.TabPageInp1.Controls.Add(Me.txtDatf19)
        Me.TabPageInp1.Controls.Add(Me.lblDatf4)
        Me.TabPageInp1.Controls.Add(Me.Label2)
        Me.TabPageInp1.Controls.Add(Me.Label22)
        Me.TabPageInp1.Controls.Add(Me.Label9)
        Me.TabPageInp1.Controls.Add(Me.Label4)
        Me.TabPageInp1.Controls.Add(Me.Label8)
        Me.TabPageInp1.Controls.Add(Me.Label5)
        Me.TabPageInp1.Controls.Add(Me.lblDatf6)
        Me.TabPageInp1.Controls.Add(Me.txtDatf116)
        Me.TabPageInp1.Controls.Add(Me.txtDatf117)
        Me.TabPageInp1.Controls.Add(Me.Label7)
        Me.TabPageInp1.Controls.Add(Me.txtDatf115)
        Me.TabPageInp1.Controls.Add(Me.Label24)
        Me.TabPageInp1.Controls.Add(Me.Label10)
        Me.TabPageInp1.Controls.Add(Me.txtTitle)
        Me.TabPageInp1.Controls.Add(Me.Label20)
        Me.TabPageInp1.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp1.Name = "TabPageInp1"
        Me.TabPageInp1.Size = New System.Drawing.Size(392, 531)
        Me.TabPageInp1.TabIndex = 0
        Me.TabPageInp1.Text = "RC断面  設計応力"
        '
        'txtDati12
        '
        Me.txtDati12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati12.Location = New System.Drawing.Point(292, 314)
        Me.txtDati12.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati12.Name = "txtDati12"
        Me.txtDati12.Size = New System.Drawing.Size(36, 22)
        Me.txtDati12.TabIndex = 67
        Me.txtDati12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati12.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtQs0
        '
        Me.txtQs0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQs0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQs0.Location = New System.Drawing.Point(216, 504)
        Me.txtQs0.Name = "txtQs0"
        Me.txtQs0.Size = New System.Drawing.Size(44, 22)
        Me.txtQs0.TabIndex = 89
        Me.txtQs0.Text = "Qs0"
        Me.txtQs0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati13
        '
        Me.txtDati13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati13.Location = New System.Drawing.Point(338, 314)
        Me.txtDati13.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati13.Name = "txtDati13"
        Me.txtDati13.Size = New System.Drawing.Size(36, 22)
        Me.txtDati13.TabIndex = 68
        Me.txtDati13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati14
        '
        Me.txtDati14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati14.Location = New System.Drawing.Point(292, 342)
        Me.txtDati14.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati14.Name = "txtDati14"
        Me.txtDati14.Size = New System.Drawing.Size(36, 22)
        Me.txtDati14.TabIndex = 69
        Me.txtDati14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati14.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati15
        '
        Me.txtDati15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati15.Location = New System.Drawing.Point(338, 342)
        Me.txtDati15.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati15.Name = "txtDati15"
        Me.txtDati15.Size = New System.Drawing.Size(36, 22)
        Me.txtDati15.TabIndex = 70
        Me.txtDati15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQs0
        '
        Me.lblQs0.AutoSize = True
        Me.lblQs0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQs0.Location = New System.Drawing.Point(128, 508)
        Me.lblQs0.Name = "lblQs0"
        Me.lblQs0.Size = New System.Drawing.Size(79, 13)
        Me.lblQs0.TabIndex = 88
        Me.lblQs0.Text = "QE の割増率 n"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(294, 296)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "1段"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(342, 296)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 13)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "2段"
        '
        'chkHunch
        '
        Me.chkHunch.AutoSize = True
        Me.chkHunch.Location = New System.Drawing.Point(76, 422)
        Me.chkHunch.Name = "chkHunch"
        Me.chkHunch.Size = New System.Drawing.Size(114, 16)
        Me.chkHunch.TabIndex = 81
        Me.chkHunch.Text = "端部にハンチがある"
        '
        'txtDati16
        '
        Me.txtDati16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati16.Location = New System.Drawing.Point(292, 388)
        Me.txtDati16.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati16.Name = "txtDati16"
        Me.txtDati16.Size = New System.Drawing.Size(32, 22)
        Me.txtDati16.TabIndex = 79
        Me.txtDati16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati16.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cboQS
        '
        Me.cboQS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboQS.FormattingEnabled = True
        Me.cboQS.Items.AddRange(New Object() {"( rMd / M )・Qd", "( rMd / M )・QL + Σ rMy / L'", "( rMd / M )・( QL + n・QE )"})
        Me.cboQS.Location = New System.Drawing.Point(216, 476)
        Me.cboQS.Name = "cboQS"
        Me.cboQS.Size = New System.Drawing.Size(164, 21)
        Me.cboQS.TabIndex = 87
        '
        'cboFace
        '
        Me.cboFace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFace.FormattingEnabled = True
        Me.cboFace.Items.AddRange(New Object() {"部材フェイス", "節点"})
        Me.cboFace.Location = New System.Drawing.Point(216, 448)
        Me.cboFace.Name = "cboFace"
        Me.cboFace.Size = New System.Drawing.Size(164, 20)
        Me.cboFace.TabIndex = 85
        '
        'chkTanbu0
        '
        Me.chkTanbu0.AutoSize = True
        Me.chkTanbu0.Location = New System.Drawing.Point(200, 422)
        Me.chkTanbu0.Name = "chkTanbu0"
        Me.chkTanbu0.Size = New System.Drawing.Size(174, 16)
        Me.chkTanbu0.TabIndex = 82
        Me.chkTanbu0.Text = "左端と中央のみ入力・計算する"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(72, 480)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(138, 13)
        Me.Label27.TabIndex = 86
        Me.Label27.Text = "RC 部の短期設計せん断力"
        '
        'txtDati17
        '
        Me.txtDati17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati17.Location = New System.Drawing.Point(334, 388)
        Me.txtDati17.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati17.Name = "txtDati17"
        Me.txtDati17.Size = New System.Drawing.Size(48, 22)
        Me.txtDati17.TabIndex = 80
        Me.txtDati17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati17.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(12, 424)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 12)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "入力制御"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 452)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 12)
        Me.Label11.TabIndex = 83
        Me.Label11.Text = "計算制御"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 298)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "主筋"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(12, 316)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(56, 22)
        Me.cboBar1.TabIndex = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(76, 320)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "上"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(76, 348)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 60
        Me.Label19.Text = "下"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(108, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "1段"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(152, 296)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 13)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "2段"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(104, 314)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(36, 22)
        Me.txtDati0.TabIndex = 58
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati0.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(148, 314)
        Me.txtDati1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 22)
        Me.txtDati1.TabIndex = 59
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(104, 342)
        Me.txtDati2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(36, 22)
        Me.txtDati2.TabIndex = 61
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(148, 342)
        Me.txtDati3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(36, 22)
        Me.txtDati3.TabIndex = 62
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(196, 314)
        Me.txtDati6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(36, 22)
        Me.txtDati6.TabIndex = 63
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati6.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(242, 314)
        Me.txtDati7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(36, 22)
        Me.txtDati7.TabIndex = 64
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDati8
        '
        Me.txtDati8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati8.Location = New System.Drawing.Point(196, 342)
        Me.txtDati8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(36, 22)
        Me.txtDati8.TabIndex = 65
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati8.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(242, 342)
        Me.txtDati9.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(36, 22)
        Me.txtDati9.TabIndex = 66
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(198, 296)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 13)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "1段"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(246, 296)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 13)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "2段"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(72, 452)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(123, 12)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "地震時の断面検定位置"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 370)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 14)
        Me.Label15.TabIndex = 71
        Me.Label15.Text = "ST."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(110, 370)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 12)
        Me.Label32.TabIndex = 73
        Me.Label32.Text = "本数 - 間隔"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(12, 390)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(56, 22)
        Me.cboBar2.TabIndex = 72
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(104, 388)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(32, 22)
        Me.txtDati4.TabIndex = 75
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(144, 388)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(48, 22)
        Me.txtDati5.TabIndex = 76
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati5.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'txtDati10
        '
        Me.txtDati10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati10.Location = New System.Drawing.Point(196, 388)
        Me.txtDati10.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati10.Name = "txtDati10"
        Me.txtDati10.Size = New System.Drawing.Size(32, 22)
        Me.txtDati10.TabIndex = 77
        Me.txtDati10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati10.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati11
        '
        Me.txtDati11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDati11.Location = New System.Drawing.Point(238, 388)
        Me.txtDati11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati11.Name = "txtDati11"
        Me.txtDati11.Size = New System.Drawing.Size(48, 22)
        Me.txtDati11.TabIndex = 78
        Me.txtDati11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDati11.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(178, 370)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 12)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "mm"
        '
        'txtDatf12
        '
        Me.txtDatf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf12.Location = New System.Drawing.Point(196, 70)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf12.TabIndex = 11
        Me.txtDatf12.Text = "Datf2"
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDummy6
        '
        Me.txtDummy6.Enabled = False
        Me.txtDummy6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy6.Location = New System.Drawing.Point(196, 266)
        Me.txtDummy6.Name = "txtDummy6"
        Me.txtDummy6.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy6.TabIndex = 47
        '
        'txtDummy5
        '
        Me.txtDummy5.Enabled = False
        Me.txtDummy5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy5.Location = New System.Drawing.Point(292, 238)
        Me.txtDummy5.Name = "txtDummy5"
        Me.txtDummy5.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy5.TabIndex = 43
        '
        'txtDummy4
        '
        Me.txtDummy4.Enabled = False
        Me.txtDummy4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy4.Location = New System.Drawing.Point(196, 238)
        Me.txtDummy4.Name = "txtDummy4"
        Me.txtDummy4.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy4.TabIndex = 42
        '
        'txtDummy3
        '
        Me.txtDummy3.Enabled = False
        Me.txtDummy3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy3.Location = New System.Drawing.Point(292, 210)
        Me.txtDummy3.Name = "txtDummy3"
        Me.txtDummy3.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy3.TabIndex = 38
        '
        'txtDummy2
        '
        Me.txtDummy2.Enabled = False
        Me.txtDummy2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy2.Location = New System.Drawing.Point(196, 210)
        Me.txtDummy2.Name = "txtDummy2"
        Me.txtDummy2.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy2.TabIndex = 37
        '
        'txtDummy1
        '
        Me.txtDummy1.Enabled = False
        Me.txtDummy1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDummy1.Location = New System.Drawing.Point(196, 182)
        Me.txtDummy1.Name = "txtDummy1"
        Me.txtDummy1.Size = New System.Drawing.Size(60, 22)
        Me.txtDummy1.TabIndex = 32
        '
        'txtDatf114
        '
        Me.txtDatf114.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf114.Location = New System.Drawing.Point(104, 210)
        Me.txtDatf114.Name = "txtDatf114"
        Me.txtDatf114.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf114.TabIndex = 36
        Me.txtDatf114.Text = "Datf14"
        Me.txtDatf114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf113
        '
        Me.txtDatf113.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf113.Location = New System.Drawing.Point(292, 182)
        Me.txtDatf113.Name = "txtDatf113"
        Me.txtDatf113.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf113.TabIndex = 33
        Me.txtDatf113.Text = "Datf13"
        Me.txtDatf113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf112
        '
        Me.txtDatf112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf112.Location = New System.Drawing.Point(104, 182)
        Me.txtDatf112.Name = "txtDatf112"
        Me.txtDatf112.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf112.TabIndex = 31
        Me.txtDatf112.Text = "Datf12"
        Me.txtDatf112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf111
        '
        Me.txtDatf111.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf111.Location = New System.Drawing.Point(292, 154)
        Me.txtDatf111.Name = "txtDatf111"
        Me.txtDatf111.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf111.TabIndex = 28
        Me.txtDatf111.Text = "Datf11"
        Me.txtDatf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf110
        '
        Me.txtDatf110.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf110.Location = New System.Drawing.Point(196, 154)
        Me.txtDatf110.Name = "txtDatf110"
        Me.txtDatf110.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf110.TabIndex = 27
        Me.txtDatf110.Text = "Datf10"
        Me.txtDatf110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboTanbu1
        '
        Me.cboTanbu1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTanbu1.Location = New System.Drawing.Point(292, 42)
        Me.cboTanbu1.Name = "cboTanbu1"
        Me.cboTanbu1.Size = New System.Drawing.Size(60, 22)
        Me.cboTanbu1.TabIndex = 5
        Me.cboTanbu1.Text = "ComboBox1"
        '
        'cboTanbu0
        '
        Me.cboTanbu0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTanbu0.Location = New System.Drawing.Point(104, 42)
        Me.cboTanbu0.Name = "cboTanbu0"
        Me.cboTanbu0.Size = New System.Drawing.Size(60, 22)
        Me.cboTanbu0.TabIndex = 2
        Me.cboTanbu0.Text = "ComboBox1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "断面"
        '
        'txtDatf10
        '
        Me.txtDatf10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf10.Location = New System.Drawing.Point(104, 70)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf10.TabIndex = 10
        Me.txtDatf10.Text = "Datf0"
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf0.Location = New System.Drawing.Point(48, 74)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Size = New System.Drawing.Size(14, 14)
        Me.lblDatf0.TabIndex = 8
        Me.lblDatf0.Text = "B"
        '
        'txtDatf11
        '
        Me.txtDatf11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf11.Location = New System.Drawing.Point(104, 98)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf11.TabIndex = 15
        Me.txtDatf11.Text = "Datf1"
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf1.Location = New System.Drawing.Point(48, 102)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Size = New System.Drawing.Size(15, 14)
        Me.lblDatf1.TabIndex = 13
        Me.lblDatf1.Text = "D"
        '
        'txtDatf15
        '
        Me.txtDatf15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf15.Location = New System.Drawing.Point(292, 98)
        Me.txtDatf15.Name = "txtDatf15"
        Me.txtDatf15.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf15.TabIndex = 17
        Me.txtDatf15.Text = "Datf5"
        Me.txtDatf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf5.Location = New System.Drawing.Point(44, 214)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf5.TabIndex = 34
        Me.lblDatf5.Text = "QE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(172, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "端"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(212, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "中央"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(360, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "端"
        '
        'txtDatf13
        '
        Me.txtDatf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf13.Location = New System.Drawing.Point(196, 98)
        Me.txtDatf13.Name = "txtDatf13"
        Me.txtDatf13.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf13.TabIndex = 16
        Me.txtDatf13.Text = "Datf3"
        Me.txtDatf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf14
        '
        Me.txtDatf14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf14.Location = New System.Drawing.Point(292, 70)
        Me.txtDatf14.Name = "txtDatf14"
        Me.txtDatf14.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf14.TabIndex = 12
        Me.txtDatf14.Text = "Datf4"
        Me.txtDatf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf2.Location = New System.Drawing.Point(44, 130)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf2.TabIndex = 19
        Me.lblDatf2.Text = "ML"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf3.Location = New System.Drawing.Point(44, 158)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Size = New System.Drawing.Size(23, 14)
        Me.lblDatf3.TabIndex = 24
        Me.lblDatf3.Text = "ME"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "応力"
        '
        'txtDatf16
        '
        Me.txtDatf16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf16.Location = New System.Drawing.Point(104, 126)
        Me.txtDatf16.Name = "txtDatf16"
        Me.txtDatf16.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf16.TabIndex = 21
        Me.txtDatf16.Text = "Datf6"
        Me.txtDatf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf17
        '
        Me.txtDatf17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf17.Location = New System.Drawing.Point(196, 126)
        Me.txtDatf17.Name = "txtDatf17"
        Me.txtDatf17.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf17.TabIndex = 22
        Me.txtDatf17.Text = "Datf7"
        Me.txtDatf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf18
        '
        Me.txtDatf18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf18.Location = New System.Drawing.Point(292, 126)
        Me.txtDatf18.Name = "txtDatf18"
        Me.txtDatf18.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf18.TabIndex = 23
        Me.txtDatf18.Text = "Datf8"
        Me.txtDatf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf19
        '
        Me.txtDatf19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf19.Location = New System.Drawing.Point(104, 154)
        Me.txtDatf19.Name = "txtDatf19"
        Me.txtDatf19.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf19.TabIndex = 26
        Me.txtDatf19.Text = "Datf9"
        Me.txtDatf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatf4.Location = New System.Drawing.Point(44, 186)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Size = New System.Drawing.Size(22, 14)
        Me.lblDatf4.TabIndex = 29
        Me.lblDatf4.Text = "QL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(68, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "mm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(68, 216)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(68, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "kN･m"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(68, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(68, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "kN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(68, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "kN･m"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Location = New System.Drawing.Point(12, 272)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Size = New System.Drawing.Size(53, 12)
        Me.lblDatf6.TabIndex = 44
        Me.lblDatf6.Text = "計算位置"
        '
        'txtDatf116
        '
        Me.txtDatf116.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf116.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf116.Location = New System.Drawing.Point(104, 266)
        Me.txtDatf116.Name = "txtDatf116"
        Me.txtDatf116.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf116.TabIndex = 46
        Me.txtDatf116.Text = "Datf16"
        Me.txtDatf116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf117
        '
        Me.txtDatf117.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf117.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf117.Location = New System.Drawing.Point(292, 266)
        Me.txtDatf117.Name = "txtDatf117"
        Me.txtDatf117.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf117.TabIndex = 48
        Me.txtDatf117.Text = "Datf17"
        Me.txtDatf117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(68, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 12)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "m"
        '
        'txtDatf115
        '
        Me.txtDatf115.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf115.Location = New System.Drawing.Point(104, 238)
        Me.txtDatf115.Name = "txtDatf115"
        Me.txtDatf115.Size = New System.Drawing.Size(60, 22)
        Me.txtDatf115.TabIndex = 41
        Me.txtDatf115.Text = "Datf15"
        Me.txtDatf115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 244)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "部材長"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(68, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "m"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(48, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(304, 22)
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
        Me.TabPageInp2.Controls.Add(Me.Label44)
        Me.TabPageInp2.Controls.Add(Me.chkCon)
        Me.TabPageInp2.Controls.Add(Me.Label45)
        Me.TabPageInp2.Controls.Add(Me.Label46)
        Me.TabPageInp2.Controls.Add(Me.txtKaburi)
        Me.TabPageInp2.Controls.Add(Me.LinkBarMat)
        Me.TabPageInp2.Controls.Add(Me.Label47)
        Me.TabPageInp2.Controls.Add(Me.LabelSteelMat1)
        Me.TabPageInp2.Controls.Add(Me.cboSteelMat1)
        Me.TabPageInp2.Controls.Add(Me.LabelSteelMat0)
        Me.TabPageInp2.Controls.Add(Me.cboSteelMat0)
        Me.TabPageInp2.Controls.Add(Me.chkTanbu2)
        Me.TabPageInp2.Controls.Add(Me.chkTanbu1)
        Me.TabPageInp2.Controls.Add(Me.cboMem2)
        Me.TabPageInp2.Controls.Add(Me.LabelMM2)
        Me.TabPageInp2.Controls.Add(Me.LabelX23)
        Me.TabPageInp2.Controls.Add(Me.LabelX22)
        Me.TabPageInp2.Controls.Add(Me.LabelX21)
        Me.TabPageInp2.Controls.Add(Me.Label42)
        Me.TabPageInp2.Controls.Add(Me.Label43)
        Me.TabPageInp2.Controls.Add(Me.txtDatf211)
        Me.TabPageInp2.Controls.Add(Me.txtDatf210)
        Me.TabPageInp2.Controls.Add(Me.txtDatf29)
        Me.TabPageInp2.Controls.Add(Me.txtDatf28)
        Me.TabPageInp2.Controls.Add(Me.LabelSize2)
        Me.TabPageInp2.Controls.Add(Me.cboShape2)
        Me.TabPageInp2.Controls.Add(Me.LabelShape2)
        Me.TabPageInp2.Controls.Add(Me.cboMem1)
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
        Me.TabPageInp2.Controls.Add(Me.cboMem0)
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
        Me.TabPageInp2.Controls.Add(Me.LabelLj2)
        Me.TabPageInp2.Controls.Add(Me.txtDatf118)
        Me.TabPageInp2.Controls.Add(Me.Label40)
        Me.TabPageInp2.Controls.Add(Me.txtDatf119)
        Me.TabPageInp2.Controls.Add(Me.LabelLj1)
        Me.TabPageInp2.Controls.Add(Me.Label41)
        Me.TabPageInp2.Controls.Add(Me.chkJoint)
        Me.TabPageInp2.Controls.Add(Me.chkWeb)
        Me.TabPageInp2.Controls.Add(Me.LabelBolt)
        Me.TabPageInp2.Controls.Add(Me.cboBolt)
        Me.TabPageInp2.Controls.Add(Me.LabelSvf12)
        Me.TabPageInp2.Controls.Add(Me.txtSvf12)
        Me.TabPageInp2.Controls.Add(Me.LabelSvf13)
        Me.TabPageInp2.Controls.Add(Me.txtFc)
        Me.TabPageInp2.Controls.Add(Me.txtSvf13)
        Me.TabPageInp2.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInp2.Name = "TabPageInp2"
        Me.TabPageInp2.Size = New System.Drawing.Size(392, 531)
        Me.TabPageInp2.TabIndex = 1
        Me.TabPageInp2.Text = "鉄骨断面  使用材料"
        Me.TabPageInp2.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(220, 400)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(43, 12)
        Me.Label44.TabIndex = 60
        Me.Label44.Text = "N/mm2"
        '
        'chkCon
        '
        Me.chkCon.AutoSize = True
        Me.chkCon.Location = New System.Drawing.Point(276, 398)
        Me.chkCon.Name = "chkCon"
        Me.chkCon.Size = New System.Drawing.Size(98, 16)
        Me.chkCon.TabIndex = 61
        Me.chkCon.Text = "軽量コンクリート"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(76, 400)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(73, 14)
        Me.Label45.TabIndex = 58
        Me.Label45.Text = "コンクリート Fc"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(76, 428)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(79, 12)
        Me.Label46.TabIndex = 62
        Me.Label46.Text = "鉄筋のかぶり厚"
        '
        'txtKaburi
        '
        Me.txtKaburi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaburi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaburi.Location = New System.Drawing.Point(168, 424)
        Me.txtKaburi.Name = "txtKaburi"
        Me.txtKaburi.Size = New System.Drawing.Size(48, 22)
        Me.txtKaburi.TabIndex = 63
        Me.txtKaburi.Text = "Kaburi"
        Me.txtKaburi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBarMat.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBarMat.Location = New System.Drawing.Point(76, 456)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.Size = New System.Drawing.Size(87, 12)
        Me.LinkBarMat.TabIndex = 65
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(220, 428)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 12)
        Me.Label47.TabIndex = 64
        Me.Label47.Text = "mm"
        '
        'LabelSteelMat1
        '
        Me.LabelSteelMat1.Location = New System.Drawing.Point(228, 364)
        Me.LabelSteelMat1.Name = "LabelSteelMat1"
        Me.LabelSteelMat1.Size = New System.Drawing.Size(32, 20)
        Me.LabelSteelMat1.TabIndex = 56
        Me.LabelSteelMat1.Text = "中央"
        Me.LabelSteelMat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSteelMat1
        '
        Me.cboSteelMat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat1.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat1.Location = New System.Drawing.Point(264, 364)
        Me.cboSteelMat1.Name = "cboSteelMat1"
        Me.cboSteelMat1.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat1.TabIndex = 57
        '
        'LabelSteelMat0
        '
        Me.LabelSteelMat0.AutoSize = True
        Me.LabelSteelMat0.Location = New System.Drawing.Point(76, 368)
        Me.LabelSteelMat0.Name = "LabelSteelMat0"
        Me.LabelSteelMat0.Size = New System.Drawing.Size(61, 12)
        Me.LabelSteelMat0.TabIndex = 54
        Me.LabelSteelMat0.Text = "鉄骨  端部"
        Me.LabelSteelMat0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSteelMat0
        '
        Me.cboSteelMat0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSteelMat0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSteelMat0.Items.AddRange(New Object() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"})
        Me.cboSteelMat0.Location = New System.Drawing.Point(144, 364)
        Me.cboSteelMat0.Name = "cboSteelMat0"
        Me.cboSteelMat0.Size = New System.Drawing.Size(72, 22)
        Me.cboSteelMat0.TabIndex = 55
        '
        'chkTanbu2
        '
        Me.chkTanbu2.AutoSize = True
        Me.chkTanbu2.Location = New System.Drawing.Point(200, 184)
        Me.chkTanbu2.Name = "chkTanbu2"
        Me.chkTanbu2.Size = New System.Drawing.Size(136, 16)
        Me.chkTanbu2.TabIndex = 37
        Me.chkTanbu2.Text = "中央部材は左端に同じ"
        '
        'chkTanbu1
        '
        Me.chkTanbu1.AutoSize = True
        Me.chkTanbu1.Location = New System.Drawing.Point(56, 184)
        Me.chkTanbu1.Name = "chkTanbu1"
        Me.chkTanbu1.Size = New System.Drawing.Size(136, 16)
        Me.chkTanbu1.TabIndex = 36
        Me.chkTanbu1.Text = "右端部材は左端に同じ"
        '
        'cboMem2
        '
        Me.cboMem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem2.Location = New System.Drawing.Point(132, 124)
        Me.cboMem2.Name = "cboMem2"
        Me.cboMem2.Size = New System.Drawing.Size(176, 22)
        Me.cboMem2.TabIndex = 26
        Me.cboMem2.Tag = "2"
        '
        'LabelMM2
        '
        Me.LabelMM2.AutoSize = True
        Me.LabelMM2.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM2.Location = New System.Drawing.Point(312, 156)
        Me.LabelMM2.Name = "LabelMM2"
        Me.LabelMM2.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM2.TabIndex = 35
        Me.LabelMM2.Text = "mm"
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        Me.LabelX23.Location = New System.Drawing.Point(244, 156)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(11, 12)
        Me.LabelX23.TabIndex = 33
        Me.LabelX23.Text = "x"
        '
        'LabelX22
        '
        Me.LabelX22.AutoSize = True
        Me.LabelX22.Location = New System.Drawing.Point(176, 156)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(11, 12)
        Me.LabelX22.TabIndex = 31
        Me.LabelX22.Text = "x"
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(108, 156)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(11, 12)
        Me.LabelX21.TabIndex = 29
        Me.LabelX21.Text = "x"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 368)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 12)
        Me.Label42.TabIndex = 53
        Me.Label42.Text = "使用材料"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(12, 251)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 12)
        Me.Label43.TabIndex = 44
        Me.Label43.Text = "計算制御"
        '
        'txtDatf211
        '
        Me.txtDatf211.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf211.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf211.Location = New System.Drawing.Point(260, 152)
        Me.txtDatf211.Name = "txtDatf211"
        Me.txtDatf211.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf211.TabIndex = 34
        Me.txtDatf211.Text = "Datf211"
        Me.txtDatf211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf210
        '
        Me.txtDatf210.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf210.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf210.Location = New System.Drawing.Point(192, 152)
        Me.txtDatf210.Name = "txtDatf210"
        Me.txtDatf210.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf210.TabIndex = 32
        Me.txtDatf210.Text = "Datf210"
        Me.txtDatf210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf29
        '
        Me.txtDatf29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf29.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf29.Location = New System.Drawing.Point(124, 152)
        Me.txtDatf29.Name = "txtDatf29"
        Me.txtDatf29.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf29.TabIndex = 30
        Me.txtDatf29.Text = "Datf29"
        Me.txtDatf29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf28
        '
        Me.txtDatf28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf28.Location = New System.Drawing.Point(56, 152)
        Me.txtDatf28.Name = "txtDatf28"
        Me.txtDatf28.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf28.TabIndex = 28
        Me.txtDatf28.Text = "Datf28"
        Me.txtDatf28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize2
        '
        Me.LabelSize2.AutoSize = True
        Me.LabelSize2.Location = New System.Drawing.Point(20, 156)
        Me.LabelSize2.Name = "LabelSize2"
        Me.LabelSize2.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize2.TabIndex = 27
        Me.LabelSize2.Text = "BH -"
        '
        'cboShape2
        '
        Me.cboShape2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape2.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape2.Location = New System.Drawing.Point(56, 124)
        Me.cboShape2.Name = "cboShape2"
        Me.cboShape2.Size = New System.Drawing.Size(68, 20)
        Me.cboShape2.TabIndex = 25
        Me.cboShape2.Tag = "2"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(12, 124)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(32, 20)
        Me.LabelShape2.TabIndex = 24
        Me.LabelShape2.Text = "右端"
        Me.LabelShape2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem1
        '
        Me.cboMem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem1.Location = New System.Drawing.Point(132, 68)
        Me.cboMem1.Name = "cboMem1"
        Me.cboMem1.Size = New System.Drawing.Size(176, 22)
        Me.cboMem1.TabIndex = 14
        Me.cboMem1.Tag = "1"
        '
        'LabelMM1
        '
        Me.LabelMM1.AutoSize = True
        Me.LabelMM1.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM1.Location = New System.Drawing.Point(312, 100)
        Me.LabelMM1.Name = "LabelMM1"
        Me.LabelMM1.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM1.TabIndex = 23
        Me.LabelMM1.Text = "mm"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.Location = New System.Drawing.Point(244, 100)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(11, 12)
        Me.LabelX13.TabIndex = 21
        Me.LabelX13.Text = "x"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(176, 100)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(11, 12)
        Me.LabelX12.TabIndex = 19
        Me.LabelX12.Text = "x"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(108, 100)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(11, 12)
        Me.LabelX11.TabIndex = 17
        Me.LabelX11.Text = "x"
        '
        'txtDatf27
        '
        Me.txtDatf27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf27.Location = New System.Drawing.Point(260, 96)
        Me.txtDatf27.Name = "txtDatf27"
        Me.txtDatf27.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf27.TabIndex = 22
        Me.txtDatf27.Text = "Datf27"
        Me.txtDatf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf26
        '
        Me.txtDatf26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf26.Location = New System.Drawing.Point(192, 96)
        Me.txtDatf26.Name = "txtDatf26"
        Me.txtDatf26.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf26.TabIndex = 20
        Me.txtDatf26.Text = "Datf26"
        Me.txtDatf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf25
        '
        Me.txtDatf25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf25.Location = New System.Drawing.Point(124, 96)
        Me.txtDatf25.Name = "txtDatf25"
        Me.txtDatf25.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf25.TabIndex = 18
        Me.txtDatf25.Text = "Datf25"
        Me.txtDatf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf24
        '
        Me.txtDatf24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf24.Location = New System.Drawing.Point(56, 96)
        Me.txtDatf24.Name = "txtDatf24"
        Me.txtDatf24.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf24.TabIndex = 16
        Me.txtDatf24.Text = "Datf24"
        Me.txtDatf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoSize = True
        Me.LabelSize1.Location = New System.Drawing.Point(20, 100)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize1.TabIndex = 15
        Me.LabelSize1.Text = "BH -"
        '
        'cboShape1
        '
        Me.cboShape1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape1.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape1.Location = New System.Drawing.Point(56, 68)
        Me.cboShape1.Name = "cboShape1"
        Me.cboShape1.Size = New System.Drawing.Size(68, 20)
        Me.cboShape1.TabIndex = 13
        Me.cboShape1.Tag = "1"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(12, 68)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(32, 20)
        Me.LabelShape1.TabIndex = 12
        Me.LabelShape1.Text = "中央"
        Me.LabelShape1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMem0
        '
        Me.cboMem0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMem0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMem0.Location = New System.Drawing.Point(132, 12)
        Me.cboMem0.Name = "cboMem0"
        Me.cboMem0.Size = New System.Drawing.Size(176, 22)
        Me.cboMem0.TabIndex = 2
        Me.cboMem0.Tag = "0"
        '
        'LabelMM0
        '
        Me.LabelMM0.AutoSize = True
        Me.LabelMM0.ForeColor = System.Drawing.Color.Gray
        Me.LabelMM0.Location = New System.Drawing.Point(312, 44)
        Me.LabelMM0.Name = "LabelMM0"
        Me.LabelMM0.Size = New System.Drawing.Size(23, 12)
        Me.LabelMM0.TabIndex = 11
        Me.LabelMM0.Text = "mm"
        '
        'LabelX03
        '
        Me.LabelX03.AutoSize = True
        Me.LabelX03.Location = New System.Drawing.Point(244, 44)
        Me.LabelX03.Name = "LabelX03"
        Me.LabelX03.Size = New System.Drawing.Size(11, 12)
        Me.LabelX03.TabIndex = 9
        Me.LabelX03.Text = "x"
        '
        'LabelX02
        '
        Me.LabelX02.AutoSize = True
        Me.LabelX02.Location = New System.Drawing.Point(176, 44)
        Me.LabelX02.Name = "LabelX02"
        Me.LabelX02.Size = New System.Drawing.Size(11, 12)
        Me.LabelX02.TabIndex = 7
        Me.LabelX02.Text = "x"
        '
        'LabelX01
        '
        Me.LabelX01.AutoSize = True
        Me.LabelX01.Location = New System.Drawing.Point(108, 44)
        Me.LabelX01.Name = "LabelX01"
        Me.LabelX01.Size = New System.Drawing.Size(11, 12)
        Me.LabelX01.TabIndex = 5
        Me.LabelX01.Text = "x"
        '
        'txtDatf23
        '
        Me.txtDatf23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf23.Location = New System.Drawing.Point(260, 40)
        Me.txtDatf23.Name = "txtDatf23"
        Me.txtDatf23.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf23.TabIndex = 10
        Me.txtDatf23.Text = "Datf23"
        Me.txtDatf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf22
        '
        Me.txtDatf22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf22.Location = New System.Drawing.Point(192, 40)
        Me.txtDatf22.Name = "txtDatf22"
        Me.txtDatf22.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf22.TabIndex = 8
        Me.txtDatf22.Text = "Datf22"
        Me.txtDatf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf21
        '
        Me.txtDatf21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf21.Location = New System.Drawing.Point(124, 40)
        Me.txtDatf21.Name = "txtDatf21"
        Me.txtDatf21.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf21.TabIndex = 6
        Me.txtDatf21.Text = "Datf21"
        Me.txtDatf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatf20
        '
        Me.txtDatf20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf20.Location = New System.Drawing.Point(56, 40)
        Me.txtDatf20.Name = "txtDatf20"
        Me.txtDatf20.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf20.TabIndex = 4
        Me.txtDatf20.Text = "Datf20"
        Me.txtDatf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSize0
        '
        Me.LabelSize0.AutoSize = True
        Me.LabelSize0.Location = New System.Drawing.Point(20, 44)
        Me.LabelSize0.Name = "LabelSize0"
        Me.LabelSize0.Size = New System.Drawing.Size(31, 12)
        Me.LabelSize0.TabIndex = 3
        Me.LabelSize0.Text = "BH -"
        '
        'cboShape0
        '
        Me.cboShape0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape0.Items.AddRange(New Object() {"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"})
        Me.cboShape0.Location = New System.Drawing.Point(56, 12)
        Me.cboShape0.Name = "cboShape0"
        Me.cboShape0.Size = New System.Drawing.Size(68, 20)
        Me.cboShape0.TabIndex = 1
        Me.cboShape0.Tag = "0"
        '
        'LabelShape0
        '
        Me.LabelShape0.Location = New System.Drawing.Point(12, 12)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(32, 20)
        Me.LabelShape0.TabIndex = 0
        Me.LabelShape0.Text = "左端"
        Me.LabelShape0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLj2
        '
        Me.LabelLj2.AutoSize = True
        Me.LabelLj2.Location = New System.Drawing.Point(152, 216)
        Me.LabelLj2.Name = "LabelLj2"
        Me.LabelLj2.Size = New System.Drawing.Size(17, 12)
        Me.LabelLj2.TabIndex = 41
        Me.LabelLj2.Text = "右"
        '
        'txtDatf118
        '
        Me.txtDatf118.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf118.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf118.Location = New System.Drawing.Point(76, 212)
        Me.txtDatf118.Name = "txtDatf118"
        Me.txtDatf118.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf118.TabIndex = 39
        Me.txtDatf118.Text = "Datf18"
        Me.txtDatf118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(128, 216)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 12)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "m"
        '
        'txtDatf119
        '
        Me.txtDatf119.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatf119.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatf119.Location = New System.Drawing.Point(176, 212)
        Me.txtDatf119.Name = "txtDatf119"
        Me.txtDatf119.Size = New System.Drawing.Size(48, 22)
        Me.txtDatf119.TabIndex = 42
        Me.txtDatf119.Text = "Datf19"
        Me.txtDatf119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelLj1
        '
        Me.LabelLj1.AutoSize = True
        Me.LabelLj1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelLj1.Location = New System.Drawing.Point(12, 216)
        Me.LabelLj1.Name = "LabelLj1"
        Me.LabelLj1.Size = New System.Drawing.Size(57, 12)
        Me.LabelLj1.TabIndex = 38
        Me.LabelLj1.Text = "継手長 左"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(228, 216)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 12)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "m"
        '
        'chkJoint
        '
        Me.chkJoint.Location = New System.Drawing.Point(76, 248)
        Me.chkJoint.Name = "chkJoint"
        Me.chkJoint.Size = New System.Drawing.Size(224, 16)
        Me.chkJoint.TabIndex = 45
        Me.chkJoint.Text = "継手部のフランジの断面欠損を考慮する"
        '
        'chkWeb
        '
        Me.chkWeb.Location = New System.Drawing.Point(76, 272)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(176, 16)
        Me.chkWeb.TabIndex = 46
        Me.chkWeb.Text = "ウェブの曲げ耐力を考慮する"
        '
        'LabelBolt
        '
        Me.LabelBolt.AutoSize = True
        Me.LabelBolt.Location = New System.Drawing.Point(76, 302)
        Me.LabelBolt.Name = "LabelBolt"
        Me.LabelBolt.Size = New System.Drawing.Size(90, 12)
        Me.LabelBolt.TabIndex = 47
        Me.LabelBolt.Text = "フランジのボルト径"
        '
        'cboBolt
        '
        Me.cboBolt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBolt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBolt.Location = New System.Drawing.Point(176, 296)
        Me.cboBolt.Name = "cboBolt"
        Me.cboBolt.Size = New System.Drawing.Size(60, 22)
        Me.cboBolt.TabIndex = 48
        '
        'LabelSvf12
        '
        Me.LabelSvf12.AutoSize = True
        Me.LabelSvf12.Location = New System.Drawing.Point(76, 332)
        Me.LabelSvf12.Name = "LabelSvf12"
        Me.LabelSvf12.Size = New System.Drawing.Size(108, 12)
        Me.LabelSvf12.TabIndex = 49
        Me.LabelSvf12.Text = "ウェブの有効率  端部"
        '
        'txtSvf12
        '
        Me.txtSvf12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf12.Location = New System.Drawing.Point(188, 328)
        Me.txtSvf12.Name = "txtSvf12"
        Me.txtSvf12.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf12.TabIndex = 50
        Me.txtSvf12.Text = "Svf12"
        Me.txtSvf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSvf13
        '
        Me.LabelSvf13.AutoSize = True
        Me.LabelSvf13.Location = New System.Drawing.Point(244, 332)
        Me.LabelSvf13.Name = "LabelSvf13"
        Me.LabelSvf13.Size = New System.Drawing.Size(41, 12)
        Me.LabelSvf13.TabIndex = 51
        Me.LabelSvf13.Text = "継手部"
        '
        'txtFc
        '
        Me.txtFc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFc.Location = New System.Drawing.Point(168, 396)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(48, 22)
        Me.txtFc.TabIndex = 59
        Me.txtFc.Text = "Fc"
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSvf13
        '
        Me.txtSvf13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSvf13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSvf13.Location = New System.Drawing.Point(288, 328)
        Me.txtSvf13.Name = "txtSvf13"
        Me.txtSvf13.Size = New System.Drawing.Size(48, 22)
        Me.txtSvf13.TabIndex = 52
        Me.txtSvf13.Text = "Svf13"
        Me.txtSvf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(24, 60)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 12)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "計算結果"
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
        Me.ClientSize = New System.Drawing.Size(732, 623)
        Me.Controls.Add(Me.Label50)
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
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInp2.ResumeLayout(False)
        Me.TabPageInp2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region

End Class
