Option Strict Off
Option Explicit On
Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me . components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me . MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me . mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuName = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuNameOld = New System.Windows.Forms.ToolStripMenuItem
        Me . ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me . mnuPrnStyle = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuPreview = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuPrintData = New System.Windows.Forms.ToolStripMenuItem
        Me . ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me . mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuBeforeData = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuNextData = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuNewData = New System.Windows.Forms.ToolStripMenuItem
        Me . ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me . mnuDuplicate = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuCopyData = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuDeleteData = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuSortData = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuCalc = New System.Windows.Forms.ToolStripMenuItem
        Me . mnuPutData = New System.Windows.Forms.ToolStripMenuItem
        Me . ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me . btnOpen = New System.Windows.Forms.ToolStripButton
        Me . btnSave = New System.Windows.Forms.ToolStripButton
        Me . btnPrint = New System.Windows.Forms.ToolStripButton
        Me . btnPreview = New System.Windows.Forms.ToolStripButton
        Me . btnDuplicate = New System.Windows.Forms.ToolStripButton
        Me . ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me . lblThisData = New System.Windows.Forms.ToolStripLabel
        Me . cboTitle = New System.Windows.Forms.ToolStripComboBox
        Me . lblDataNum = New System.Windows.Forms.ToolStripLabel
        Me . btnBefore = New System.Windows.Forms.ToolStripButton
        Me . btnNext = New System.Windows.Forms.ToolStripButton
        Me . btnNewData = New System.Windows.Forms.ToolStripButton
        Me . btnPutData = New System.Windows.Forms.ToolStripButton
        Me . btnCalc = New System.Windows.Forms.ToolStripButton
        Me . ToolTip1 = New System.Windows.Forms.ToolTip ( Me . components )
        Me . SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me . OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me . lblWarning = New System.Windows.Forms.Label
        Me . Label36 = New System.Windows.Forms.Label
        Me . PanelResult = New System.Windows.Forms.Panel
        Me . lblResf0 = New System.Windows.Forms.Label
        Me . lblResf2 = New System.Windows.Forms.Label
        Me . Label10 = New System.Windows.Forms.Label
        Me . Label12 = New System.Windows.Forms.Label
        Me . Label48 = New System.Windows.Forms.Label
        Me . Label13 = New System.Windows.Forms.Label
        Me . Label14 = New System.Windows.Forms.Label
        Me . Label18 = New System.Windows.Forms.Label
        Me . Label4 = New System.Windows.Forms.Label
        Me . Label17 = New System.Windows.Forms.Label
        Me . Label28 = New System.Windows.Forms.Label
        Me . Label27 = New System.Windows.Forms.Label
        Me . Label16 = New System.Windows.Forms.Label
        Me . Label45 = New System.Windows.Forms.Label
        Me . lblResf4 = New System.Windows.Forms.Label
        Me . lblResf3 = New System.Windows.Forms.Label
        Me . lblResf1 = New System.Windows.Forms.Label
        Me . PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me . PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me . txtTitle = New System.Windows.Forms.TextBox
        Me . Label38 = New System.Windows.Forms.Label
        Me . Panel7 = New System.Windows.Forms.Panel
        Me . LinkDefault = New System.Windows.Forms.LinkLabel
        Me . cboSteelMat = New System.Windows.Forms.ComboBox
        Me . Label9 = New System.Windows.Forms.Label
        Me . lblSvf11 = New System.Windows.Forms.Label
        Me . txtDatf5 = New System.Windows.Forms.TextBox
        Me . txtDatf6 = New System.Windows.Forms.TextBox
        Me . lblDatf4 = New System.Windows.Forms.Label
        Me . txtDati2 = New System.Windows.Forms.NumericUpDown
        Me . lblDati2 = New System.Windows.Forms.Label
        Me . Label2 = New System.Windows.Forms.Label
        Me . Label15 = New System.Windows.Forms.Label
        Me . txtDatf4 = New System.Windows.Forms.TextBox
        Me . cboWeb = New System.Windows.Forms.ComboBox
        Me . Label3 = New System.Windows.Forms.Label
        Me . Label7 = New System.Windows.Forms.Label
        Me . txtDati1 = New System.Windows.Forms.NumericUpDown
        Me . lblDati1 = New System.Windows.Forms.Label
        Me . Panel2 = New System.Windows.Forms.Panel
        Me . radMp1 = New System.Windows.Forms.RadioButton
        Me . radMp0 = New System.Windows.Forms.RadioButton
        Me . Label11 = New System.Windows.Forms.Label
        Me . Label5 = New System.Windows.Forms.Label
        Me . Label8 = New System.Windows.Forms.Label
        Me . Label1 = New System.Windows.Forms.Label
        Me . txtDati0 = New System.Windows.Forms.NumericUpDown
        Me . cboFlange = New System.Windows.Forms.ComboBox
        Me . lblDati0 = New System.Windows.Forms.Label
        Me . Label30 = New System.Windows.Forms.Label
        Me . cboMemb = New System.Windows.Forms.ComboBox
        Me . LabelMM0 = New System.Windows.Forms.Label
        Me . LabelX03 = New System.Windows.Forms.Label
        Me . LabelX02 = New System.Windows.Forms.Label
        Me . LabelX01 = New System.Windows.Forms.Label
        Me . txtDatf3 = New System.Windows.Forms.TextBox
        Me . txtDatf2 = New System.Windows.Forms.TextBox
        Me . txtDatf1 = New System.Windows.Forms.TextBox
        Me . txtDatf0 = New System.Windows.Forms.TextBox
        Me . LabelSize = New System.Windows.Forms.Label
        Me . cboShape = New System.Windows.Forms.ComboBox
        Me . LabelShape = New System.Windows.Forms.Label
        Me . Label6 = New System.Windows.Forms.Label
        Me . chkAlpha = New System.Windows.Forms.CheckBox
        Me . MenuStrip1 . SuspendLayout ( )
        Me . ToolStrip1 . SuspendLayout ( )
        Me . PanelResult . SuspendLayout ( )
        Me . Panel7 . SuspendLayout ( )
        CType ( Me . txtDati2 , System.ComponentModel.ISupportInitialize ) . BeginInit ( )
        CType ( Me . txtDati1 , System.ComponentModel.ISupportInitialize ) . BeginInit ( )
        Me . Panel2 . SuspendLayout ( )
        CType ( Me . txtDati0 , System.ComponentModel.ISupportInitialize ) . BeginInit ( )
        Me . SuspendLayout ( )
        '
        'MenuStrip1
        '
        Me . MenuStrip1 . BackColor = System.Drawing.SystemColors . Control
        Me . MenuStrip1 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . MenuStrip1 . ImageScalingSize = New System.Drawing.Size ( 20 , 20 )
        Me . MenuStrip1 . Items . AddRange ( New System.Windows.Forms.ToolStripItem ( ) {Me . mnuFile , Me . mnuEdit , Me . mnuRun} )
        Me . MenuStrip1 . Location = New System.Drawing.Point ( 0 , 0 )
        Me . MenuStrip1 . Name = "MenuStrip1"
        Me . MenuStrip1 . Size = New System.Drawing.Size ( 732 , 24 )
        Me . MenuStrip1 . TabIndex = 6
        Me . MenuStrip1 . Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me . mnuFile . DropDownItems . AddRange ( New System.Windows.Forms.ToolStripItem ( ) {Me . mnuNew , Me . mnuOpen , Me . mnuName , Me . mnuSave , Me . mnuNameOld , Me . ToolStripSeparator4 , Me . mnuPrnStyle , Me . mnuPrint , Me . mnuPreview , Me . mnuPrintData , Me . ToolStripSeparator1 , Me . mnuExit} )
        Me . mnuFile . Name = "mnuFile"
        Me . mnuFile . Size = New System.Drawing.Size ( 66 , 20 )
        Me . mnuFile . Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me . mnuNew . Name = "mnuNew"
        Me . mnuNew . ShortcutKeys = CType ( System.Windows.Forms.Keys . Control Or System.Windows.Forms.Keys . N , System.Windows.Forms.Keys )
        Me . mnuNew . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuNew . Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me . mnuOpen . Image = CType ( resources . GetObject ( "mnuOpen.Image" ) , System.Drawing.Image )
        Me . mnuOpen . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuOpen . Name = "mnuOpen"
        Me . mnuOpen . ShortcutKeys = CType ( System.Windows.Forms.Keys . Control Or System.Windows.Forms.Keys . O , System.Windows.Forms.Keys )
        Me . mnuOpen . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuOpen . Text = "開く(&O)..."
        '
        'mnuName
        '
        Me . mnuName . Name = "mnuName"
        Me . mnuName . ShortcutKeys = CType ( System.Windows.Forms.Keys . Control Or System.Windows.Forms.Keys . A , System.Windows.Forms.Keys )
        Me . mnuName . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuName . Text = "名前をつけて保存(&A)..."
        '
        'mnuSave
        '
        Me . mnuSave . Image = CType ( resources . GetObject ( "mnuSave.Image" ) , System.Drawing.Image )
        Me . mnuSave . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuSave . Name = "mnuSave"
        Me . mnuSave . ShortcutKeys = CType ( System.Windows.Forms.Keys . Control Or System.Windows.Forms.Keys . S , System.Windows.Forms.Keys )
        Me . mnuSave . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuSave . Text = "上書き保存(&S)"
        '
        'mnuNameOld
        '
        Me . mnuNameOld . Name = "mnuNameOld"
        Me . mnuNameOld . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuNameOld . Text = "旧版の形式で保存(&L)..."
        '
        'ToolStripSeparator4
        '
        Me . ToolStripSeparator4 . Name = "ToolStripSeparator4"
        Me . ToolStripSeparator4 . Size = New System.Drawing.Size ( 216 , 6 )
        '
        'mnuPrnStyle
        '
        Me . mnuPrnStyle . Name = "mnuPrnStyle"
        Me . mnuPrnStyle . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuPrnStyle . Text = "印刷書式の設定(&U)..."
        '
        'mnuPrint
        '
        Me . mnuPrint . Image = CType ( resources . GetObject ( "mnuPrint.Image" ) , System.Drawing.Image )
        Me . mnuPrint . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuPrint . Name = "mnuPrint"
        Me . mnuPrint . ShortcutKeys = CType ( System.Windows.Forms.Keys . Control Or System.Windows.Forms.Keys . P , System.Windows.Forms.Keys )
        Me . mnuPrint . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuPrint . Tag = "0"
        Me . mnuPrint . Text = "印刷(&P)..."
        '
        'mnuPreview
        '
        Me . mnuPreview . Image = CType ( resources . GetObject ( "mnuPreview.Image" ) , System.Drawing.Image )
        Me . mnuPreview . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuPreview . Name = "mnuPreview"
        Me . mnuPreview . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuPreview . Text = "印刷プレビュー(&V)..."
        '
        'mnuPrintData
        '
        Me . mnuPrintData . Name = "mnuPrintData"
        Me . mnuPrintData . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuPrintData . Tag = "1"
        Me . mnuPrintData . Text = "データを選択して印刷(&D)..."
        '
        'ToolStripSeparator1
        '
        Me . ToolStripSeparator1 . Name = "ToolStripSeparator1"
        Me . ToolStripSeparator1 . Size = New System.Drawing.Size ( 216 , 6 )
        '
        'mnuExit
        '
        Me . mnuExit . Name = "mnuExit"
        Me . mnuExit . Size = New System.Drawing.Size ( 219 , 26 )
        Me . mnuExit . Text = "終了(&X)"
        '
        'mnuEdit
        '
        Me . mnuEdit . DropDownItems . AddRange ( New System.Windows.Forms.ToolStripItem ( ) {Me . mnuBeforeData , Me . mnuNextData , Me . mnuNewData , Me . ToolStripSeparator2 , Me . mnuDuplicate , Me . mnuCopyData , Me . mnuDeleteData , Me . mnuSortData} )
        Me . mnuEdit . Name = "mnuEdit"
        Me . mnuEdit . Size = New System.Drawing.Size ( 56 , 20 )
        Me . mnuEdit . Text = "編集(&E)"
        '
        'mnuBeforeData
        '
        Me . mnuBeforeData . Image = CType ( resources . GetObject ( "mnuBeforeData.Image" ) , System.Drawing.Image )
        Me . mnuBeforeData . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuBeforeData . Name = "mnuBeforeData"
        Me . mnuBeforeData . ShortcutKeys = System.Windows.Forms.Keys . F8
        Me . mnuBeforeData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuBeforeData . Text = "前のデータを編集(&B)"
        '
        'mnuNextData
        '
        Me . mnuNextData . Image = CType ( resources . GetObject ( "mnuNextData.Image" ) , System.Drawing.Image )
        Me . mnuNextData . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuNextData . Name = "mnuNextData"
        Me . mnuNextData . ShortcutKeys = System.Windows.Forms.Keys . F9
        Me . mnuNextData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuNextData . Text = "次のデータを編集(&N)"
        '
        'mnuNewData
        '
        Me . mnuNewData . Image = CType ( resources . GetObject ( "mnuNewData.Image" ) , System.Drawing.Image )
        Me . mnuNewData . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuNewData . Name = "mnuNewData"
        Me . mnuNewData . ShortcutKeys = System.Windows.Forms.Keys . F10
        Me . mnuNewData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuNewData . Text = "新しいデータを編集(&A)"
        '
        'ToolStripSeparator2
        '
        Me . ToolStripSeparator2 . Name = "ToolStripSeparator2"
        Me . ToolStripSeparator2 . Size = New System.Drawing.Size ( 209 , 6 )
        '
        'mnuDuplicate
        '
        Me . mnuDuplicate . Name = "mnuDuplicate"
        Me . mnuDuplicate . ShortcutKeys = System.Windows.Forms.Keys . F12
        Me . mnuDuplicate . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuDuplicate . Text = "直前のデータをコピー(&R)"
        '
        'mnuCopyData
        '
        Me . mnuCopyData . Name = "mnuCopyData"
        Me . mnuCopyData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuCopyData . Text = "データを選択してコピー(&C)..."
        '
        'mnuDeleteData
        '
        Me . mnuDeleteData . Name = "mnuDeleteData"
        Me . mnuDeleteData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuDeleteData . Text = "データを選択して削除(&D)..."
        '
        'mnuSortData
        '
        Me . mnuSortData . Name = "mnuSortData"
        Me . mnuSortData . Size = New System.Drawing.Size ( 212 , 26 )
        Me . mnuSortData . Text = "データの並べ替え(&S)..."
        '
        'mnuRun
        '
        Me . mnuRun . DropDownItems . AddRange ( New System.Windows.Forms.ToolStripItem ( ) {Me . mnuCalc , Me . mnuPutData} )
        Me . mnuRun . Name = "mnuRun"
        Me . mnuRun . Size = New System.Drawing.Size ( 57 , 20 )
        Me . mnuRun . Text = "実行(&R)"
        '
        'mnuCalc
        '
        Me . mnuCalc . Image = CType ( resources . GetObject ( "mnuCalc.Image" ) , System.Drawing.Image )
        Me . mnuCalc . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuCalc . Name = "mnuCalc"
        Me . mnuCalc . ShortcutKeys = System.Windows.Forms.Keys . F5
        Me . mnuCalc . Size = New System.Drawing.Size ( 132 , 26 )
        Me . mnuCalc . Text = "計算(&C)"
        '
        'mnuPutData
        '
        Me . mnuPutData . Image = CType ( resources . GetObject ( "mnuPutData.Image" ) , System.Drawing.Image )
        Me . mnuPutData . ImageTransparentColor = System.Drawing.Color . Fuchsia
        Me . mnuPutData . Name = "mnuPutData"
        Me . mnuPutData . ShortcutKeys = System.Windows.Forms.Keys . F7
        Me . mnuPutData . Size = New System.Drawing.Size ( 132 , 26 )
        Me . mnuPutData . Text = "確定(&P)"
        '
        'ToolStrip1
        '
        Me . ToolStrip1 . BackColor = System.Drawing.SystemColors . Control
        Me . ToolStrip1 . ImageScalingSize = New System.Drawing.Size ( 20 , 20 )
        Me . ToolStrip1 . Items . AddRange ( New System.Windows.Forms.ToolStripItem ( ) {Me . btnOpen , Me . btnSave , Me . btnPrint , Me . btnPreview , Me . btnDuplicate , Me . ToolStripSeparator3 , Me . lblThisData , Me . cboTitle , Me . lblDataNum , Me . btnBefore , Me . btnNext , Me . btnNewData , Me . btnPutData , Me . btnCalc} )
        Me . ToolStrip1 . Location = New System.Drawing.Point ( 0 , 24 )
        Me . ToolStrip1 . Name = "ToolStrip1"
        Me . ToolStrip1 . Size = New System.Drawing.Size ( 732 , 27 )
        Me . ToolStrip1 . TabIndex = 5
        Me . ToolStrip1 . Text = "ToolStrip1"
        '
        'btnOpen
        '
        Me . btnOpen . AutoSize = False
        Me . btnOpen . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnOpen . Image = CType ( resources . GetObject ( "btnOpen.Image" ) , System.Drawing.Image )
        Me . btnOpen . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnOpen . Name = "btnOpen"
        Me . btnOpen . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnOpen . ToolTipText = "開く"
        '
        'btnSave
        '
        Me . btnSave . AutoSize = False
        Me . btnSave . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnSave . Image = CType ( resources . GetObject ( "btnSave.Image" ) , System.Drawing.Image )
        Me . btnSave . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnSave . Name = "btnSave"
        Me . btnSave . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnSave . ToolTipText = "上書き保存"
        '
        'btnPrint
        '
        Me . btnPrint . AutoSize = False
        Me . btnPrint . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnPrint . Image = CType ( resources . GetObject ( "btnPrint.Image" ) , System.Drawing.Image )
        Me . btnPrint . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnPrint . Name = "btnPrint"
        Me . btnPrint . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnPrint . ToolTipText = "印刷"
        '
        'btnPreview
        '
        Me . btnPreview . AutoSize = False
        Me . btnPreview . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnPreview . Image = CType ( resources . GetObject ( "btnPreview.Image" ) , System.Drawing.Image )
        Me . btnPreview . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnPreview . Name = "btnPreview"
        Me . btnPreview . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnPreview . ToolTipText = "印刷プレビュー"
        '
        'btnDuplicate
        '
        Me . btnDuplicate . AutoSize = False
        Me . btnDuplicate . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnDuplicate . Image = CType ( resources . GetObject ( "btnDuplicate.Image" ) , System.Drawing.Image )
        Me . btnDuplicate . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnDuplicate . Name = "btnDuplicate"
        Me . btnDuplicate . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnDuplicate . ToolTipText = "直前のデータをコピー"
        '
        'ToolStripSeparator3
        '
        Me . ToolStripSeparator3 . Name = "ToolStripSeparator3"
        Me . ToolStripSeparator3 . Size = New System.Drawing.Size ( 6 , 27 )
        '
        'lblThisData
        '
        Me . lblThisData . AutoSize = False
        Me . lblThisData . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me . lblThisData . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . lblThisData . Name = "lblThisData"
        Me . lblThisData . Size = New System.Drawing.Size ( 66 , 24 )
        Me . lblThisData . Text = "このデータ"
        '
        'cboTitle
        '
        Me . cboTitle . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboTitle . FlatStyle = System.Windows.Forms.FlatStyle . Standard
        Me . cboTitle . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . cboTitle . Name = "cboTitle"
        Me . cboTitle . Size = New System.Drawing.Size ( 220 , 27 )
        Me . cboTitle . ToolTipText = "現在表示しているデータ"
        '
        'lblDataNum
        '
        Me . lblDataNum . AutoSize = False
        Me . lblDataNum . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me . lblDataNum . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblDataNum . Name = "lblDataNum"
        Me . lblDataNum . Size = New System.Drawing.Size ( 72 , 24 )
        Me . lblDataNum . Text = "1 / 0"
        '
        'btnBefore
        '
        Me . btnBefore . AutoSize = False
        Me . btnBefore . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnBefore . Image = CType ( resources . GetObject ( "btnBefore.Image" ) , System.Drawing.Image )
        Me . btnBefore . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnBefore . Name = "btnBefore"
        Me . btnBefore . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnBefore . ToolTipText = "前のデータ"
        '
        'btnNext
        '
        Me . btnNext . AutoSize = False
        Me . btnNext . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnNext . Image = CType ( resources . GetObject ( "btnNext.Image" ) , System.Drawing.Image )
        Me . btnNext . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnNext . Name = "btnNext"
        Me . btnNext . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnNext . ToolTipText = "次のデータ"
        '
        'btnNewData
        '
        Me . btnNewData . AutoSize = False
        Me . btnNewData . DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me . btnNewData . Image = CType ( resources . GetObject ( "btnNewData.Image" ) , System.Drawing.Image )
        Me . btnNewData . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnNewData . Name = "btnNewData"
        Me . btnNewData . Size = New System.Drawing.Size ( 30 , 24 )
        Me . btnNewData . ToolTipText = TITLE_NEW
        '
        'btnPutData
        '
        Me . btnPutData . Image = CType ( resources . GetObject ( "btnPutData.Image" ) , System.Drawing.Image )
        Me . btnPutData . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnPutData . Name = "btnPutData"
        Me . btnPutData . Size = New System.Drawing.Size ( 55 , 24 )
        Me . btnPutData . Text = "確定"
        '
        'btnCalc
        '
        Me . btnCalc . Image = CType ( resources . GetObject ( "btnCalc.Image" ) , System.Drawing.Image )
        Me . btnCalc . ImageTransparentColor = System.Drawing.Color . Magenta
        Me . btnCalc . Name = "btnCalc"
        Me . btnCalc . Size = New System.Drawing.Size ( 55 , 24 )
        Me . btnCalc . Text = "計算"
        '
        'lblWarning
        '
        Me . lblWarning . BackColor = System.Drawing.Color . Transparent
        Me . lblWarning . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblWarning . ForeColor = System.Drawing.Color . OrangeRed
        Me . lblWarning . Location = New System.Drawing.Point ( 68 , 240 )
        Me . lblWarning . Name = "lblWarning"
        Me . lblWarning . Size = New System.Drawing.Size ( 224 , 20 )
        Me . lblWarning . TabIndex = 4
        Me . lblWarning . Text = "Warning"
        '
        'Label36
        '
        Me . Label36 . AutoSize = True
        Me . Label36 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label36 . Location = New System.Drawing.Point ( 32 , 240 )
        Me . Label36 . Name = "Label36"
        Me . Label36 . Size = New System.Drawing.Size ( 33 , 14 )
        Me . Label36 . TabIndex = 3
        Me . Label36 . Text = "情報"
        '
        'PanelResult
        '
        Me . PanelResult . BackColor = System.Drawing.Color . FromArgb ( CType ( CType ( 224 , Byte ) , Integer ) , CType ( CType ( 224 , Byte ) , Integer ) , CType ( CType ( 224 , Byte ) , Integer ) )
        Me . PanelResult . Controls . Add ( Me . lblResf0 )
        Me . PanelResult . Controls . Add ( Me . lblResf2 )
        Me . PanelResult . Controls . Add ( Me . Label10 )
        Me . PanelResult . Controls . Add ( Me . Label12 )
        Me . PanelResult . Controls . Add ( Me . Label48 )
        Me . PanelResult . Controls . Add ( Me . Label13 )
        Me . PanelResult . Controls . Add ( Me . Label14 )
        Me . PanelResult . Controls . Add ( Me . Label18 )
        Me . PanelResult . Controls . Add ( Me . Label4 )
        Me . PanelResult . Controls . Add ( Me . Label17 )
        Me . PanelResult . Controls . Add ( Me . Label28 )
        Me . PanelResult . Controls . Add ( Me . Label27 )
        Me . PanelResult . Controls . Add ( Me . Label16 )
        Me . PanelResult . Controls . Add ( Me . Label45 )
        Me . PanelResult . Controls . Add ( Me . lblResf4 )
        Me . PanelResult . Controls . Add ( Me . lblResf3 )
        Me . PanelResult . Controls . Add ( Me . lblResf1 )
        Me . PanelResult . Location = New System.Drawing.Point ( 24 , 84 )
        Me . PanelResult . Name = "PanelResult"
        Me . PanelResult . Size = New System.Drawing.Size ( 276 , 144 )
        Me . PanelResult . TabIndex = 2
        '
        'lblResf0
        '
        Me . lblResf0 . BackColor = System.Drawing.Color . Transparent
        Me . lblResf0 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblResf0 . Location = New System.Drawing.Point ( 60 , 48 )
        Me . lblResf0 . Name = "lblResf0"
        Me . lblResf0 . Size = New System.Drawing.Size ( 44 , 16 )
        Me . lblResf0 . TabIndex = 13
        Me . lblResf0 . Text = "0"
        Me . lblResf0 . TextAlign = System.Drawing.ContentAlignment . TopRight
        '
        'lblResf2
        '
        Me . lblResf2 . BackColor = System.Drawing.Color . White
        Me . lblResf2 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblResf2 . Location = New System.Drawing.Point ( 60 , 72 )
        Me . lblResf2 . Name = "lblResf2"
        Me . lblResf2 . Size = New System.Drawing.Size ( 44 , 16 )
        Me . lblResf2 . TabIndex = 15
        Me . lblResf2 . Text = "2"
        Me . lblResf2 . TextAlign = System.Drawing.ContentAlignment . MiddleRight
        '
        'Label10
        '
        Me . Label10 . AutoSize = True
        Me . Label10 . BackColor = System.Drawing.Color . Transparent
        Me . Label10 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label10 . Location = New System.Drawing.Point ( 8 , 8 )
        Me . Label10 . Name = "Label10"
        Me . Label10 . Size = New System.Drawing.Size ( 53 , 12 )
        Me . Label10 . TabIndex = 73
        Me . Label10 . Text = "最大耐力"
        '
        'Label12
        '
        Me . Label12 . AutoSize = True
        Me . Label12 . BackColor = System.Drawing.Color . Transparent
        Me . Label12 . ForeColor = System.Drawing.Color . Gray
        Me . Label12 . Location = New System.Drawing.Point ( 132 , 28 )
        Me . Label12 . Name = "Label12"
        Me . Label12 . Size = New System.Drawing.Size ( 30 , 12 )
        Me . Label12 . TabIndex = 73
        Me . Label12 . Text = "ウェブ"
        '
        'Label48
        '
        Me . Label48 . AutoSize = True
        Me . Label48 . BackColor = System.Drawing.Color . Transparent
        Me . Label48 . ForeColor = System.Drawing.Color . Gray
        Me . Label48 . Location = New System.Drawing.Point ( 64 , 28 )
        Me . Label48 . Name = "Label48"
        Me . Label48 . Size = New System.Drawing.Size ( 40 , 12 )
        Me . Label48 . TabIndex = 73
        Me . Label48 . Text = "フランジ"
        '
        'Label13
        '
        Me . Label13 . AutoSize = True
        Me . Label13 . BackColor = System.Drawing.Color . Transparent
        Me . Label13 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label13 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label13 . Location = New System.Drawing.Point ( 112 , 48 )
        Me . Label13 . Name = "Label13"
        Me . Label13 . Size = New System.Drawing.Size ( 15 , 14 )
        Me . Label13 . TabIndex = 72
        Me . Label13 . Text = "+"
        '
        'Label14
        '
        Me . Label14 . AutoSize = True
        Me . Label14 . BackColor = System.Drawing.Color . Transparent
        Me . Label14 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label14 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label14 . Location = New System.Drawing.Point ( 44 , 72 )
        Me . Label14 . Name = "Label14"
        Me . Label14 . Size = New System.Drawing.Size ( 16 , 14 )
        Me . Label14 . TabIndex = 72
        Me . Label14 . Text = "="
        '
        'Label18
        '
        Me . Label18 . AutoSize = True
        Me . Label18 . BackColor = System.Drawing.Color . Transparent
        Me . Label18 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label18 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label18 . Location = New System.Drawing.Point ( 44 , 122 )
        Me . Label18 . Name = "Label18"
        Me . Label18 . Size = New System.Drawing.Size ( 16 , 14 )
        Me . Label18 . TabIndex = 72
        Me . Label18 . Text = "="
        '
        'Label4
        '
        Me . Label4 . AutoSize = True
        Me . Label4 . BackColor = System.Drawing.Color . Transparent
        Me . Label4 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label4 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label4 . Location = New System.Drawing.Point ( 44 , 48 )
        Me . Label4 . Name = "Label4"
        Me . Label4 . Size = New System.Drawing.Size ( 16 , 14 )
        Me . Label4 . TabIndex = 72
        Me . Label4 . Text = "="
        '
        'Label17
        '
        Me . Label17 . AutoSize = True
        Me . Label17 . BackColor = System.Drawing.Color . Transparent
        Me . Label17 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label17 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label17 . Location = New System.Drawing.Point ( 20 , 122 )
        Me . Label17 . Name = "Label17"
        Me . Label17 . Size = New System.Drawing.Size ( 23 , 14 )
        Me . Label17 . TabIndex = 72
        Me . Label17 . Text = "Mp"
        '
        'Label28
        '
        Me . Label28 . AutoSize = True
        Me . Label28 . BackColor = System.Drawing.Color . Transparent
        Me . Label28 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label28 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label28 . Location = New System.Drawing.Point ( 20 , 48 )
        Me . Label28 . Name = "Label28"
        Me . Label28 . Size = New System.Drawing.Size ( 23 , 14 )
        Me . Label28 . TabIndex = 72
        Me . Label28 . Text = "Mu"
        '
        'Label27
        '
        Me . Label27 . AutoSize = True
        Me . Label27 . BackColor = System.Drawing.Color . Transparent
        Me . Label27 . ForeColor = System.Drawing.SystemColors . ControlText
        Me . Label27 . Location = New System.Drawing.Point ( 8 , 100 )
        Me . Label27 . Name = "Label27"
        Me . Label27 . Size = New System.Drawing.Size ( 85 , 12 )
        Me . Label27 . TabIndex = 72
        Me . Label27 . Text = "全塑性モーメント"
        '
        'Label16
        '
        Me . Label16 . AutoSize = True
        Me . Label16 . BackColor = System.Drawing.Color . Transparent
        Me . Label16 . ForeColor = System.Drawing.Color . Gray
        Me . Label16 . Location = New System.Drawing.Point ( 96 , 100 )
        Me . Label16 . Name = "Label16"
        Me . Label16 . Size = New System.Drawing.Size ( 30 , 12 )
        Me . Label16 . TabIndex = 17
        Me . Label16 . Text = "kN.m"
        '
        'Label45
        '
        Me . Label45 . AutoSize = True
        Me . Label45 . BackColor = System.Drawing.Color . Transparent
        Me . Label45 . ForeColor = System.Drawing.Color . Gray
        Me . Label45 . Location = New System.Drawing.Point ( 64 , 8 )
        Me . Label45 . Name = "Label45"
        Me . Label45 . Size = New System.Drawing.Size ( 30 , 12 )
        Me . Label45 . TabIndex = 17
        Me . Label45 . Text = "kN.m"
        '
        'lblResf4
        '
        Me . lblResf4 . BackColor = System.Drawing.Color . Transparent
        Me . lblResf4 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblResf4 . Location = New System.Drawing.Point ( 60 , 120 )
        Me . lblResf4 . Name = "lblResf4"
        Me . lblResf4 . Size = New System.Drawing.Size ( 44 , 16 )
        Me . lblResf4 . TabIndex = 17
        Me . lblResf4 . Text = "4"
        Me . lblResf4 . TextAlign = System.Drawing.ContentAlignment . TopRight
        '
        'lblResf3
        '
        Me . lblResf3 . BackColor = System.Drawing.Color . Transparent
        Me . lblResf3 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblResf3 . Location = New System.Drawing.Point ( 112 , 72 )
        Me . lblResf3 . Name = "lblResf3"
        Me . lblResf3 . Size = New System.Drawing.Size ( 112 , 16 )
        Me . lblResf3 . TabIndex = 16
        Me . lblResf3 . Text = "3"
        Me . lblResf3 . TextAlign = System.Drawing.ContentAlignment . MiddleLeft
        '
        'lblResf1
        '
        Me . lblResf1 . BackColor = System.Drawing.Color . Transparent
        Me . lblResf1 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblResf1 . Location = New System.Drawing.Point ( 128 , 48 )
        Me . lblResf1 . Name = "lblResf1"
        Me . lblResf1 . Size = New System.Drawing.Size ( 36 , 16 )
        Me . lblResf1 . TabIndex = 14
        Me . lblResf1 . Text = "1"
        Me . lblResf1 . TextAlign = System.Drawing.ContentAlignment . TopRight
        '
        'txtTitle
        '
        Me . txtTitle . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtTitle . Location = New System.Drawing.Point ( 52 , 9 )
        Me . txtTitle . Name = "txtTitle"
        Me . txtTitle . Size = New System.Drawing.Size ( 252 , 22 )
        Me . txtTitle . TabIndex = 1
        '
        'Label38
        '
        Me . Label38 . AutoSize = True
        Me . Label38 . Location = New System.Drawing.Point ( 12 , 13 )
        Me . Label38 . Name = "Label38"
        Me . Label38 . Size = New System.Drawing.Size ( 29 , 12 )
        Me . Label38 . TabIndex = 0
        Me . Label38 . Text = "表題"
        '
        'Panel7
        '
        Me . Panel7 . Controls . Add ( Me . chkAlpha )
        Me . Panel7 . Controls . Add ( Me . LinkDefault )
        Me . Panel7 . Controls . Add ( Me . cboSteelMat )
        Me . Panel7 . Controls . Add ( Me . Label9 )
        Me . Panel7 . Controls . Add ( Me . lblSvf11 )
        Me . Panel7 . Controls . Add ( Me . txtDatf5 )
        Me . Panel7 . Controls . Add ( Me . txtDatf6 )
        Me . Panel7 . Controls . Add ( Me . lblDatf4 )
        Me . Panel7 . Controls . Add ( Me . txtDati2 )
        Me . Panel7 . Controls . Add ( Me . lblDati2 )
        Me . Panel7 . Controls . Add ( Me . Label2 )
        Me . Panel7 . Controls . Add ( Me . Label15 )
        Me . Panel7 . Controls . Add ( Me . txtDatf4 )
        Me . Panel7 . Controls . Add ( Me . cboWeb )
        Me . Panel7 . Controls . Add ( Me . Label3 )
        Me . Panel7 . Controls . Add ( Me . Label7 )
        Me . Panel7 . Controls . Add ( Me . txtDati1 )
        Me . Panel7 . Controls . Add ( Me . lblDati1 )
        Me . Panel7 . Controls . Add ( Me . Panel2 )
        Me . Panel7 . Controls . Add ( Me . Label11 )
        Me . Panel7 . Controls . Add ( Me . Label5 )
        Me . Panel7 . Controls . Add ( Me . Label8 )
        Me . Panel7 . Controls . Add ( Me . Label1 )
        Me . Panel7 . Controls . Add ( Me . txtDati0 )
        Me . Panel7 . Controls . Add ( Me . cboFlange )
        Me . Panel7 . Controls . Add ( Me . lblDati0 )
        Me . Panel7 . Controls . Add ( Me . Label30 )
        Me . Panel7 . Controls . Add ( Me . cboMemb )
        Me . Panel7 . Controls . Add ( Me . LabelMM0 )
        Me . Panel7 . Controls . Add ( Me . LabelX03 )
        Me . Panel7 . Controls . Add ( Me . LabelX02 )
        Me . Panel7 . Controls . Add ( Me . LabelX01 )
        Me . Panel7 . Controls . Add ( Me . txtDatf3 )
        Me . Panel7 . Controls . Add ( Me . txtDatf2 )
        Me . Panel7 . Controls . Add ( Me . txtDatf1 )
        Me . Panel7 . Controls . Add ( Me . txtDatf0 )
        Me . Panel7 . Controls . Add ( Me . LabelSize )
        Me . Panel7 . Controls . Add ( Me . cboShape )
        Me . Panel7 . Controls . Add ( Me . LabelShape )
        Me . Panel7 . Controls . Add ( Me . txtTitle )
        Me . Panel7 . Controls . Add ( Me . Label38 )
        Me . Panel7 . Location = New System.Drawing.Point ( 316 , 60 )
        Me . Panel7 . Name = "Panel7"
        Me . Panel7 . Size = New System.Drawing.Size ( 408 , 348 )
        Me . Panel7 . TabIndex = 0
        '
        'LinkDefault
        '
        Me . LinkDefault . AutoSize = True
        Me . LinkDefault . LinkBehavior = System.Windows.Forms.LinkBehavior . HoverUnderline
        Me . LinkDefault . LinkColor = System.Drawing.Color . DarkBlue
        Me . LinkDefault . Location = New System.Drawing.Point ( 276 , 264 )
        Me . LinkDefault . Name = "LinkDefault"
        Me . LinkDefault . Size = New System.Drawing.Size ( 121 , 12 )
        Me . LinkDefault . TabIndex = 36
        Me . LinkDefault . TabStop = True
        Me . LinkDefault . Text = "割増率の初期値の設定"
        '
        'cboSteelMat
        '
        Me . cboSteelMat . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboSteelMat . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . cboSteelMat . Items . AddRange ( New Object ( ) {"SS400" , "SN400" , "SM490" , "SN490" , "SM520" , "SA440"} )
        Me . cboSteelMat . Location = New System.Drawing.Point ( 80 , 316 )
        Me . cboSteelMat . Name = "cboSteelMat"
        Me . cboSteelMat . Size = New System.Drawing.Size ( 76 , 22 )
        Me . cboSteelMat . TabIndex = 39
        '
        'Label9
        '
        Me . Label9 . AutoSize = True
        Me . Label9 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . Label9 . Location = New System.Drawing.Point ( 164 , 264 )
        Me . Label9 . Name = "Label9"
        Me . Label9 . Size = New System.Drawing.Size ( 48 , 14 )
        Me . Label9 . TabIndex = 34
        Me . Label9 . Text = "490N級"
        '
        'lblSvf11
        '
        Me . lblSvf11 . AutoSize = True
        Me . lblSvf11 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . lblSvf11 . Location = New System.Drawing.Point ( 12 , 264 )
        Me . lblSvf11 . Name = "lblSvf11"
        Me . lblSvf11 . Size = New System.Drawing.Size ( 88 , 14 )
        Me . lblSvf11 . TabIndex = 32
        Me . lblSvf11 . Text = "割増率 400N級"
        '
        'txtDatf5
        '
        Me . txtDatf5 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf5 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf5 . Location = New System.Drawing.Point ( 108 , 260 )
        Me . txtDatf5 . Name = "txtDatf5"
        Me . txtDatf5 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf5 . TabIndex = 33
        Me . txtDatf5 . Text = "Datf5"
        Me . txtDatf5 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'txtDatf6
        '
        Me . txtDatf6 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf6 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf6 . Location = New System.Drawing.Point ( 216 , 260 )
        Me . txtDatf6 . Name = "txtDatf6"
        Me . txtDatf6 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf6 . TabIndex = 35
        Me . txtDatf6 . Text = "Datf6"
        Me . txtDatf6 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'lblDatf4
        '
        Me . lblDatf4 . AutoSize = True
        Me . lblDatf4 . Location = New System.Drawing.Point ( 12 , 236 )
        Me . lblDatf4 . Name = "lblDatf4"
        Me . lblDatf4 . Size = New System.Drawing.Size ( 73 , 12 )
        Me . lblDatf4 . TabIndex = 29
        Me . lblDatf4 . Text = "材端モーメント"
        '
        'txtDati2
        '
        Me . txtDati2 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDati2 . Location = New System.Drawing.Point ( 244 , 172 )
        Me . txtDati2 . Name = "txtDati2"
        Me . txtDati2 . Size = New System.Drawing.Size ( 44 , 22 )
        Me . txtDati2 . TabIndex = 25
        Me . txtDati2 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'lblDati2
        '
        Me . lblDati2 . AutoSize = True
        Me . lblDati2 . Location = New System.Drawing.Point ( 180 , 176 )
        Me . lblDati2 . Name = "lblDati2"
        Me . lblDati2 . Size = New System.Drawing.Size ( 47 , 12 )
        Me . lblDati2 . TabIndex = 24
        Me . lblDati2 . Text = "スカラップ"
        '
        'Label2
        '
        Me . Label2 . AutoSize = True
        Me . Label2 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label2 . Location = New System.Drawing.Point ( 12 , 148 )
        Me . Label2 . Name = "Label2"
        Me . Label2 . Size = New System.Drawing.Size ( 30 , 12 )
        Me . Label2 . TabIndex = 19
        Me . Label2 . Text = "ウェブ"
        '
        'Label15
        '
        Me . Label15 . AutoSize = True
        Me . Label15 . ForeColor = System.Drawing.Color . Gray
        Me . Label15 . Location = New System.Drawing.Point ( 292 , 176 )
        Me . Label15 . Name = "Label15"
        Me . Label15 . Size = New System.Drawing.Size ( 23 , 12 )
        Me . Label15 . TabIndex = 26
        Me . Label15 . Text = "mm"
        '
        'txtDatf4
        '
        Me . txtDatf4 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf4 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf4 . Location = New System.Drawing.Point ( 108 , 232 )
        Me . txtDatf4 . Name = "txtDatf4"
        Me . txtDatf4 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf4 . TabIndex = 30
        Me . txtDatf4 . Text = "Datf4"
        Me . txtDatf4 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'cboWeb
        '
        Me . cboWeb . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboWeb . Items . AddRange ( New Object ( ) {"突合せ溶接" , "隅肉溶接"} )
        Me . cboWeb . Location = New System.Drawing.Point ( 60 , 144 )
        Me . cboWeb . Name = "cboWeb"
        Me . cboWeb . Size = New System.Drawing.Size ( 108 , 20 )
        Me . cboWeb . TabIndex = 20
        '
        'Label3
        '
        Me . Label3 . AutoSize = True
        Me . Label3 . ForeColor = System.Drawing.Color . Gray
        Me . Label3 . Location = New System.Drawing.Point ( 292 , 148 )
        Me . Label3 . Name = "Label3"
        Me . Label3 . Size = New System.Drawing.Size ( 23 , 12 )
        Me . Label3 . TabIndex = 23
        Me . Label3 . Text = "mm"
        '
        'Label7
        '
        Me . Label7 . AutoSize = True
        Me . Label7 . ForeColor = System.Drawing.Color . Gray
        Me . Label7 . Location = New System.Drawing.Point ( 160 , 236 )
        Me . Label7 . Name = "Label7"
        Me . Label7 . Size = New System.Drawing.Size ( 34 , 12 )
        Me . Label7 . TabIndex = 31
        Me . Label7 . Text = "kN・m"
        '
        'txtDati1
        '
        Me . txtDati1 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDati1 . Location = New System.Drawing.Point ( 244 , 144 )
        Me . txtDati1 . Name = "txtDati1"
        Me . txtDati1 . Size = New System.Drawing.Size ( 44 , 22 )
        Me . txtDati1 . TabIndex = 22
        Me . txtDati1 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'lblDati1
        '
        Me . lblDati1 . AutoSize = True
        Me . lblDati1 . Location = New System.Drawing.Point ( 180 , 148 )
        Me . lblDati1 . Name = "lblDati1"
        Me . lblDati1 . Size = New System.Drawing.Size ( 58 , 12 )
        Me . lblDati1 . TabIndex = 21
        Me . lblDati1 . Text = "隅肉サイズ"
        '
        'Panel2
        '
        Me . Panel2 . Controls . Add ( Me . radMp1 )
        Me . Panel2 . Controls . Add ( Me . radMp0 )
        Me . Panel2 . Location = New System.Drawing.Point ( 124 , 200 )
        Me . Panel2 . Name = "Panel2"
        Me . Panel2 . Size = New System.Drawing.Size ( 216 , 28 )
        Me . Panel2 . TabIndex = 28
        '
        'radMp1
        '
        Me . radMp1 . AutoSize = True
        Me . radMp1 . FlatStyle = System.Windows.Forms.FlatStyle . System
        Me . radMp1 . Location = New System.Drawing.Point ( 124 , 4 )
        Me . radMp1 . Name = "radMp1"
        Me . radMp1 . Size = New System.Drawing.Size ( 87 , 17 )
        Me . radMp1 . TabIndex = 1
        Me . radMp1 . Text = "下の入力値"
        '
        'radMp0
        '
        Me . radMp0 . AutoSize = True
        Me . radMp0 . FlatStyle = System.Windows.Forms.FlatStyle . System
        Me . radMp0 . Location = New System.Drawing.Point ( 8 , 4 )
        Me . radMp0 . Name = "radMp0"
        Me . radMp0 . Size = New System.Drawing.Size ( 109 , 17 )
        Me . radMp0 . TabIndex = 0
        Me . radMp0 . Text = "全塑性モーメント"
        '
        'Label11
        '
        Me . Label11 . AutoSize = True
        Me . Label11 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label11 . Location = New System.Drawing.Point ( 12 , 320 )
        Me . Label11 . Name = "Label11"
        Me . Label11 . Size = New System.Drawing.Size ( 57 , 12 )
        Me . Label11 . TabIndex = 38
        Me . Label11 . Text = "使用鋼材"
        '
        'Label5
        '
        Me . Label5 . AutoSize = True
        Me . Label5 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label5 . Location = New System.Drawing.Point ( 12 , 208 )
        Me . Label5 . Name = "Label5"
        Me . Label5 . Size = New System.Drawing.Size ( 104 , 12 )
        Me . Label5 . TabIndex = 27
        Me . Label5 . Text = "材端モーメントの値"
        '
        'Label8
        '
        Me . Label8 . AutoSize = True
        Me . Label8 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label8 . Location = New System.Drawing.Point ( 12 , 120 )
        Me . Label8 . Name = "Label8"
        Me . Label8 . Size = New System.Drawing.Size ( 40 , 12 )
        Me . Label8 . TabIndex = 14
        Me . Label8 . Text = "フランジ"
        '
        'Label1
        '
        Me . Label1 . AutoSize = True
        Me . Label1 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label1 . Location = New System.Drawing.Point ( 12 , 96 )
        Me . Label1 . Name = "Label1"
        Me . Label1 . Size = New System.Drawing.Size ( 81 , 12 )
        Me . Label1 . TabIndex = 14
        Me . Label1 . Text = "接合部の詳細"
        '
        'txtDati0
        '
        Me . txtDati0 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDati0 . Location = New System.Drawing.Point ( 244 , 116 )
        Me . txtDati0 . Name = "txtDati0"
        Me . txtDati0 . Size = New System.Drawing.Size ( 44 , 22 )
        Me . txtDati0 . TabIndex = 17
        Me . txtDati0 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'cboFlange
        '
        Me . cboFlange . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboFlange . Items . AddRange ( New Object ( ) {"突合せ溶接" , "隅肉溶接"} )
        Me . cboFlange . Location = New System.Drawing.Point ( 60 , 116 )
        Me . cboFlange . Name = "cboFlange"
        Me . cboFlange . Size = New System.Drawing.Size ( 108 , 20 )
        Me . cboFlange . TabIndex = 15
        '
        'lblDati0
        '
        Me . lblDati0 . AutoSize = True
        Me . lblDati0 . Location = New System.Drawing.Point ( 180 , 120 )
        Me . lblDati0 . Name = "lblDati0"
        Me . lblDati0 . Size = New System.Drawing.Size ( 58 , 12 )
        Me . lblDati0 . TabIndex = 16
        Me . lblDati0 . Text = "隅肉サイズ"
        '
        'Label30
        '
        Me . Label30 . AutoSize = True
        Me . Label30 . ForeColor = System.Drawing.Color . Gray
        Me . Label30 . Location = New System.Drawing.Point ( 292 , 120 )
        Me . Label30 . Name = "Label30"
        Me . Label30 . Size = New System.Drawing.Size ( 23 , 12 )
        Me . Label30 . TabIndex = 18
        Me . Label30 . Text = "mm"
        '
        'cboMemb
        '
        Me . cboMemb . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboMemb . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . cboMemb . Location = New System.Drawing.Point ( 128 , 36 )
        Me . cboMemb . Name = "cboMemb"
        Me . cboMemb . Size = New System.Drawing.Size ( 176 , 22 )
        Me . cboMemb . TabIndex = 4
        Me . cboMemb . Tag = "0"
        '
        'LabelMM0
        '
        Me . LabelMM0 . AutoSize = True
        Me . LabelMM0 . ForeColor = System.Drawing.Color . Gray
        Me . LabelMM0 . Location = New System.Drawing.Point ( 308 , 68 )
        Me . LabelMM0 . Name = "LabelMM0"
        Me . LabelMM0 . Size = New System.Drawing.Size ( 23 , 12 )
        Me . LabelMM0 . TabIndex = 13
        Me . LabelMM0 . Text = "mm"
        '
        'LabelX03
        '
        Me . LabelX03 . AutoSize = True
        Me . LabelX03 . Location = New System.Drawing.Point ( 240 , 68 )
        Me . LabelX03 . Name = "LabelX03"
        Me . LabelX03 . Size = New System.Drawing.Size ( 11 , 12 )
        Me . LabelX03 . TabIndex = 11
        Me . LabelX03 . Text = "x"
        '
        'LabelX02
        '
        Me . LabelX02 . AutoSize = True
        Me . LabelX02 . Location = New System.Drawing.Point ( 172 , 68 )
        Me . LabelX02 . Name = "LabelX02"
        Me . LabelX02 . Size = New System.Drawing.Size ( 11 , 12 )
        Me . LabelX02 . TabIndex = 9
        Me . LabelX02 . Text = "x"
        '
        'LabelX01
        '
        Me . LabelX01 . AutoSize = True
        Me . LabelX01 . Location = New System.Drawing.Point ( 104 , 68 )
        Me . LabelX01 . Name = "LabelX01"
        Me . LabelX01 . Size = New System.Drawing.Size ( 11 , 12 )
        Me . LabelX01 . TabIndex = 7
        Me . LabelX01 . Text = "x"
        '
        'txtDatf3
        '
        Me . txtDatf3 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf3 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf3 . Location = New System.Drawing.Point ( 256 , 64 )
        Me . txtDatf3 . Name = "txtDatf3"
        Me . txtDatf3 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf3 . TabIndex = 12
        Me . txtDatf3 . Text = "Datf3"
        Me . txtDatf3 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'txtDatf2
        '
        Me . txtDatf2 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf2 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf2 . Location = New System.Drawing.Point ( 188 , 64 )
        Me . txtDatf2 . Name = "txtDatf2"
        Me . txtDatf2 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf2 . TabIndex = 10
        Me . txtDatf2 . Text = "Datf2"
        Me . txtDatf2 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'txtDatf1
        '
        Me . txtDatf1 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf1 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf1 . Location = New System.Drawing.Point ( 120 , 64 )
        Me . txtDatf1 . Name = "txtDatf1"
        Me . txtDatf1 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf1 . TabIndex = 8
        Me . txtDatf1 . Text = "Datf1"
        Me . txtDatf1 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'txtDatf0
        '
        Me . txtDatf0 . Font = New System.Drawing.Font ( "Tahoma" , 9.0! , System.Drawing.FontStyle.Regular , System.Drawing.GraphicsUnit.Point , CType ( 0 , Byte ) )
        Me . txtDatf0 . ImeMode = System.Windows.Forms.ImeMode . Off
        Me . txtDatf0 . Location = New System.Drawing.Point ( 52 , 64 )
        Me . txtDatf0 . Name = "txtDatf0"
        Me . txtDatf0 . Size = New System.Drawing.Size ( 48 , 22 )
        Me . txtDatf0 . TabIndex = 6
        Me . txtDatf0 . Text = "Datf0"
        Me . txtDatf0 . TextAlign = System.Windows.Forms.HorizontalAlignment . Right
        '
        'LabelSize
        '
        Me . LabelSize . AutoSize = True
        Me . LabelSize . Location = New System.Drawing.Point ( 16 , 68 )
        Me . LabelSize . Name = "LabelSize"
        Me . LabelSize . Size = New System.Drawing.Size ( 31 , 12 )
        Me . LabelSize . TabIndex = 5
        Me . LabelSize . Text = "BH -"
        '
        'cboShape
        '
        Me . cboShape . DropDownStyle = System.Windows.Forms.ComboBoxStyle . DropDownList
        Me . cboShape . Items . AddRange ( New Object ( ) {"H-細幅" , "H-中幅" , "H-広幅" , "BH" , "H-特殊"} )
        Me . cboShape . Location = New System.Drawing.Point ( 52 , 36 )
        Me . cboShape . Name = "cboShape"
        Me . cboShape . Size = New System.Drawing.Size ( 68 , 20 )
        Me . cboShape . TabIndex = 3
        Me . cboShape . Tag = "0"
        '
        'LabelShape
        '
        Me . LabelShape . AutoSize = True
        Me . LabelShape . Location = New System.Drawing.Point ( 12 , 40 )
        Me . LabelShape . Name = "LabelShape"
        Me . LabelShape . Size = New System.Drawing.Size ( 29 , 12 )
        Me . LabelShape . TabIndex = 2
        Me . LabelShape . Text = "部材"
        '
        'Label6
        '
        Me . Label6 . AutoSize = True
        Me . Label6 . Font = New System.Drawing.Font ( "MS UI Gothic" , 9.0! , System.Drawing.FontStyle.Bold , System.Drawing.GraphicsUnit.Point , CType ( 128 , Byte ) )
        Me . Label6 . Location = New System.Drawing.Point ( 32 , 64 )
        Me . Label6 . Name = "Label6"
        Me . Label6 . Size = New System.Drawing.Size ( 57 , 12 )
        Me . Label6 . TabIndex = 1
        Me . Label6 . Text = "計算結果"
        '
        'chkAlpha
        '
        Me . chkAlpha . AutoSize = True
        Me . chkAlpha . Location = New System.Drawing.Point ( 108 , 292 )
        Me . chkAlpha . Name = "chkAlpha"
        Me . chkAlpha . Size = New System.Drawing.Size ( 122 , 16 )
        Me . chkAlpha . TabIndex = 37
        Me . chkAlpha . Text = "割増率を考慮しない"
        Me . chkAlpha . UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me . AutoScaleDimensions = New System.Drawing.SizeF ( 6.0! , 12.0! )
        Me . AutoScaleMode = System.Windows.Forms.AutoScaleMode . Font
        Me . AutoSize = True
        Me . BackColor = System.Drawing.SystemColors . ControlLight
        Me . ClientSize = New System.Drawing.Size ( 732 , 414 )
        Me . Controls . Add ( Me . Panel7 )
        Me . Controls . Add ( Me . lblWarning )
        Me . Controls . Add ( Me . Label6 )
        Me . Controls . Add ( Me . Label36 )
        Me . Controls . Add ( Me . PanelResult )
        Me . Controls . Add ( Me . ToolStrip1 )
        Me . Controls . Add ( Me . MenuStrip1 )
        Me . Icon = CType ( resources . GetObject ( "$this.Icon" ) , System.Drawing.Icon )
        Me . Name = "frmMain"
        Me . StartPosition = System.Windows.Forms.FormStartPosition . CenterScreen
        Me . Text = XML_ROOT
        Me . MenuStrip1 . ResumeLayout ( False )
        Me . MenuStrip1 . PerformLayout ( )
        Me . ToolStrip1 . ResumeLayout ( False )
        Me . ToolStrip1 . PerformLayout ( )
        Me . PanelResult . ResumeLayout ( False )
        Me . PanelResult . PerformLayout ( )
        Me . Panel7 . ResumeLayout ( False )
        Me . Panel7 . PerformLayout ( )
        CType ( Me . txtDati2 , System.ComponentModel.ISupportInitialize ) . EndInit ( )
        CType ( Me . txtDati1 , System.ComponentModel.ISupportInitialize ) . EndInit ( )
        Me . Panel2 . ResumeLayout ( False )
        Me . Panel2 . PerformLayout ( )
        CType ( Me . txtDati0 , System.ComponentModel.ISupportInitialize ) . EndInit ( )
        Me . ResumeLayout ( False )
        Me . PerformLayout ( )

    End Sub
#End Region
End Class
