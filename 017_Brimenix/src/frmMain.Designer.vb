Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboBarKei6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents chkGamma As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpt11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpt10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboBar As System.Windows.Forms.ComboBox
    Friend WithEvents lblDati1 As System.Windows.Forms.Label
    Friend WithEvents lblOpt12 As System.Windows.Forms.Label
    Friend WithEvents cboOpt12 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf11 As System.Windows.Forms.Label
    Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf12 As System.Windows.Forms.Label
    Friend WithEvents chkBarY As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDatf10 As System.Windows.Forms.Label
    Friend WithEvents lblDatf9 As System.Windows.Forms.Label
    Friend WithEvents lblDatf8 As System.Windows.Forms.Label
    Friend WithEvents lblDatf7 As System.Windows.Forms.Label
    Friend WithEvents lblDatf6 As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf5 As System.Windows.Forms.Label
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents lblDatf3 As System.Windows.Forms.Label
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf1 As System.Windows.Forms.Label
    Friend WithEvents lblDatf0 As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboBarKei3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei2 As System.Windows.Forms.ComboBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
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
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelResult = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblDatf0 = New System.Windows.Forms.Label()
        Me.txtDatf0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDatf1 = New System.Windows.Forms.Label()
        Me.txtDatf1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDatf2 = New System.Windows.Forms.Label()
        Me.txtDatf2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDatf3 = New System.Windows.Forms.Label()
        Me.txtDatf3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDatf4 = New System.Windows.Forms.Label()
        Me.txtDatf4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDatf5 = New System.Windows.Forms.Label()
        Me.txtDatf5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblDatf6 = New System.Windows.Forms.Label()
        Me.txtDatf6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDatf7 = New System.Windows.Forms.Label()
        Me.txtDatf7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDatf8 = New System.Windows.Forms.Label()
        Me.txtDatf8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDatf9 = New System.Windows.Forms.Label()
        Me.txtDatf9 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblDatf10 = New System.Windows.Forms.Label()
        Me.txtDatf10 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkOpt10 = New System.Windows.Forms.CheckBox()
        Me.chkOpt11 = New System.Windows.Forms.CheckBox()
        Me.lblOpt12 = New System.Windows.Forms.Label()
        Me.cboOpt12 = New System.Windows.Forms.ComboBox()
        Me.chkSimple = New System.Windows.Forms.CheckBox()
        Me.lblDatf11 = New System.Windows.Forms.Label()
        Me.txtDatf11 = New System.Windows.Forms.TextBox()
        Me.lblDatf12 = New System.Windows.Forms.Label()
        Me.txtDatf12 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblDati1 = New System.Windows.Forms.Label()
        Me.txtDati = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboBar = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkGamma = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFc = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LinkBarMat = New System.Windows.Forms.LinkLabel()
        Me.picShape = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkShowSahpe = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkBarY = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cboBarKei0 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch0 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cboBarKei1 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch1 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cboBarKei2 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch2 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cboBarKei3 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch3 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboBarKei4 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch4 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cboBarKei5 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch5 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cboBarKei6 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch6 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboBarKei7 = New System.Windows.Forms.ComboBox()
        Me.cboBarPitch7 = New System.Windows.Forms.ComboBox()
        Me.LinkDefBar = New System.Windows.Forms.LinkLabel()
        Me.LabelCol1 = New System.Windows.Forms.Label()
        Me.LabelCol2 = New System.Windows.Forms.Label()
        Me.LabelCol3 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelPos1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.LabelPos3 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.LabelPos4 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.LabelPos5 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.LabelPos6 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.LabelPos7 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.LabelPos8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.LabelCnd1 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.LabelCnd2 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.LinkSelectBar = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnDuplicate.Text = "コピー"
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
        Me.cboTitle.Size = New System.Drawing.Size(180, 23)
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
        Me.btnBefore.Text = "前へ"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "次へ"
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
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.txtTitle)
        Me.Panel2.Controls.Add(Me.lblDatf0)
        Me.Panel2.Controls.Add(Me.txtDatf0)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblDatf1)
        Me.Panel2.Controls.Add(Me.txtDatf1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblDatf2)
        Me.Panel2.Controls.Add(Me.txtDatf2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblDatf3)
        Me.Panel2.Controls.Add(Me.txtDatf3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblDatf4)
        Me.Panel2.Controls.Add(Me.txtDatf4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lblDatf5)
        Me.Panel2.Controls.Add(Me.txtDatf5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lblDatf6)
        Me.Panel2.Controls.Add(Me.txtDatf6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lblDatf7)
        Me.Panel2.Controls.Add(Me.txtDatf7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblDatf8)
        Me.Panel2.Controls.Add(Me.txtDatf8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lblDatf9)
        Me.Panel2.Controls.Add(Me.txtDatf9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.lblDatf10)
        Me.Panel2.Controls.Add(Me.txtDatf10)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.chkOpt10)
        Me.Panel2.Controls.Add(Me.chkOpt11)
        Me.Panel2.Controls.Add(Me.lblOpt12)
        Me.Panel2.Controls.Add(Me.cboOpt12)
        Me.Panel2.Controls.Add(Me.chkSimple)
        Me.Panel2.Controls.Add(Me.lblDatf11)
        Me.Panel2.Controls.Add(Me.txtDatf11)
        Me.Panel2.Controls.Add(Me.lblDatf12)
        Me.Panel2.Controls.Add(Me.txtDatf12)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.lblDati1)
        Me.Panel2.Controls.Add(Me.txtDati)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.cboBar)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.chkGamma)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.txtFc)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.LinkBarMat)
        Me.Panel2.Controls.Add(Me.picShape)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.LinkShowSahpe)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.chkBarY)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.cboBarKei0)
        Me.Panel2.Controls.Add(Me.cboBarPitch0)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.cboBarKei1)
        Me.Panel2.Controls.Add(Me.cboBarPitch1)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.cboBarKei2)
        Me.Panel2.Controls.Add(Me.cboBarPitch2)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.cboBarKei3)
        Me.Panel2.Controls.Add(Me.cboBarPitch3)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.cboBarKei4)
        Me.Panel2.Controls.Add(Me.cboBarPitch4)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.cboBarKei5)
        Me.Panel2.Controls.Add(Me.cboBarPitch5)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.cboBarKei6)
        Me.Panel2.Controls.Add(Me.cboBarPitch6)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.cboBarKei7)
        Me.Panel2.Controls.Add(Me.cboBarPitch7)
        Me.Panel2.Controls.Add(Me.LinkDefBar)
        Me.Panel2.Location = New System.Drawing.Point(8, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 452)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "表題"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(44, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(212, 19)
        '
        'lblDatf0
        '
        Me.lblDatf0.AutoSize = True
        Me.lblDatf0.Location = New System.Drawing.Point(8, 39)
        Me.lblDatf0.Name = "lblDatf0"
        Me.lblDatf0.Text = "L1"
        '
        'txtDatf0
        '
        Me.txtDatf0.Location = New System.Drawing.Point(32, 36)
        Me.txtDatf0.Name = "txtDatf0"
        Me.txtDatf0.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "mm"
        '
        'lblDatf1
        '
        Me.lblDatf1.AutoSize = True
        Me.lblDatf1.Location = New System.Drawing.Point(136, 39)
        Me.lblDatf1.Name = "lblDatf1"
        Me.lblDatf1.Text = "L2"
        '
        'txtDatf1
        '
        Me.txtDatf1.Location = New System.Drawing.Point(160, 36)
        Me.txtDatf1.Name = "txtDatf1"
        Me.txtDatf1.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "mm"
        '
        'lblDatf2
        '
        Me.lblDatf2.AutoSize = True
        Me.lblDatf2.Location = New System.Drawing.Point(8, 63)
        Me.lblDatf2.Name = "lblDatf2"
        Me.lblDatf2.Text = "L3"
        '
        'txtDatf2
        '
        Me.txtDatf2.Location = New System.Drawing.Point(32, 60)
        Me.txtDatf2.Name = "txtDatf2"
        Me.txtDatf2.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(92, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "mm"
        '
        'lblDatf3
        '
        Me.lblDatf3.AutoSize = True
        Me.lblDatf3.Location = New System.Drawing.Point(136, 63)
        Me.lblDatf3.Name = "lblDatf3"
        Me.lblDatf3.Text = "L4"
        '
        'txtDatf3
        '
        Me.txtDatf3.Location = New System.Drawing.Point(160, 60)
        Me.txtDatf3.Name = "txtDatf3"
        Me.txtDatf3.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(220, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "mm"
        '
        'lblDatf4
        '
        Me.lblDatf4.AutoSize = True
        Me.lblDatf4.Location = New System.Drawing.Point(8, 87)
        Me.lblDatf4.Name = "lblDatf4"
        Me.lblDatf4.Text = "B"
        '
        'txtDatf4
        '
        Me.txtDatf4.Location = New System.Drawing.Point(32, 84)
        Me.txtDatf4.Name = "txtDatf4"
        Me.txtDatf4.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(92, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "mm"
        '
        'lblDatf5
        '
        Me.lblDatf5.AutoSize = True
        Me.lblDatf5.Location = New System.Drawing.Point(136, 87)
        Me.lblDatf5.Name = "lblDatf5"
        Me.lblDatf5.Text = "H"
        '
        'txtDatf5
        '
        Me.txtDatf5.Location = New System.Drawing.Point(160, 84)
        Me.txtDatf5.Name = "txtDatf5"
        Me.txtDatf5.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "mm"
        '
        'lblDatf6
        '
        Me.lblDatf6.AutoSize = True
        Me.lblDatf6.Location = New System.Drawing.Point(8, 111)
        Me.lblDatf6.Name = "lblDatf6"
        Me.lblDatf6.Text = "t"
        '
        'txtDatf6
        '
        Me.txtDatf6.Location = New System.Drawing.Point(32, 108)
        Me.txtDatf6.Name = "txtDatf6"
        Me.txtDatf6.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(92, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "mm"
        '
        'lblDatf7
        '
        Me.lblDatf7.AutoSize = True
        Me.lblDatf7.Location = New System.Drawing.Point(136, 111)
        Me.lblDatf7.Name = "lblDatf7"
        Me.lblDatf7.Text = "dt"
        '
        'txtDatf7
        '
        Me.txtDatf7.Location = New System.Drawing.Point(160, 108)
        Me.txtDatf7.Name = "txtDatf7"
        Me.txtDatf7.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "mm"
        '
        'lblDatf8
        '
        Me.lblDatf8.AutoSize = True
        Me.lblDatf8.Location = New System.Drawing.Point(8, 135)
        Me.lblDatf8.Name = "lblDatf8"
        Me.lblDatf8.Text = "w1"
        '
        'txtDatf8
        '
        Me.txtDatf8.Location = New System.Drawing.Point(32, 132)
        Me.txtDatf8.Name = "txtDatf8"
        Me.txtDatf8.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(92, 135)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "kN/m2"
        '
        'lblDatf9
        '
        Me.lblDatf9.AutoSize = True
        Me.lblDatf9.Location = New System.Drawing.Point(136, 135)
        Me.lblDatf9.Name = "lblDatf9"
        Me.lblDatf9.Text = "w2"
        '
        'txtDatf9
        '
        Me.txtDatf9.Location = New System.Drawing.Point(160, 132)
        Me.txtDatf9.Name = "txtDatf9"
        Me.txtDatf9.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(220, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "kN/m2"
        '
        'lblDatf10
        '
        Me.lblDatf10.AutoSize = True
        Me.lblDatf10.Location = New System.Drawing.Point(8, 159)
        Me.lblDatf10.Name = "lblDatf10"
        Me.lblDatf10.Text = "p"
        '
        'txtDatf10
        '
        Me.txtDatf10.Location = New System.Drawing.Point(32, 156)
        Me.txtDatf10.Name = "txtDatf10"
        Me.txtDatf10.Size = New System.Drawing.Size(56, 19)
        Me.txtDatf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(92, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "kN/m"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "支持条件"
        '
        'chkOpt10
        '
        Me.chkOpt10.AutoSize = True
        Me.chkOpt10.Location = New System.Drawing.Point(16, 206)
        Me.chkOpt10.Name = "chkOpt10"
        Me.chkOpt10.Text = "外周の長辺を固定"
        '
        'chkOpt11
        '
        Me.chkOpt11.AutoSize = True
        Me.chkOpt11.Location = New System.Drawing.Point(16, 228)
        Me.chkOpt11.Name = "chkOpt11"
        Me.chkOpt11.Text = "段床と踊場の境界を固定"
        '
        'lblOpt12
        '
        Me.lblOpt12.AutoSize = True
        Me.lblOpt12.Location = New System.Drawing.Point(16, 255)
        Me.lblOpt12.Name = "lblOpt12"
        Me.lblOpt12.Text = "段床の計算"
        '
        'cboOpt12
        '
        Me.cboOpt12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt12.Items.AddRange(New Object() {"片持ち版", "三辺固定"})
        Me.cboOpt12.Location = New System.Drawing.Point(100, 252)
        Me.cboOpt12.Name = "cboOpt12"
        Me.cboOpt12.Size = New System.Drawing.Size(100, 20)
        '
        'chkSimple
        '
        Me.chkSimple.AutoSize = True
        Me.chkSimple.Location = New System.Drawing.Point(16, 278)
        Me.chkSimple.Name = "chkSimple"
        Me.chkSimple.Text = "簡易計算（片持ち版）"
        '
        'lblDatf11
        '
        Me.lblDatf11.AutoSize = True
        Me.lblDatf11.Location = New System.Drawing.Point(16, 305)
        Me.lblDatf11.Name = "lblDatf11"
        Me.lblDatf11.Text = "段床の応力割増し"
        '
        'txtDatf11
        '
        Me.txtDatf11.Location = New System.Drawing.Point(120, 302)
        Me.txtDatf11.Name = "txtDatf11"
        Me.txtDatf11.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatf12
        '
        Me.lblDatf12.AutoSize = True
        Me.lblDatf12.Location = New System.Drawing.Point(172, 305)
        Me.lblDatf12.Name = "lblDatf12"
        Me.lblDatf12.Text = "固定度"
        '
        'txtDatf12
        '
        Me.txtDatf12.Location = New System.Drawing.Point(212, 302)
        Me.txtDatf12.Name = "txtDatf12"
        Me.txtDatf12.Size = New System.Drawing.Size(40, 19)
        Me.txtDatf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 332)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "片持ち段床の主筋"
        '
        'lblDati1
        '
        Me.lblDati1.AutoSize = True
        Me.lblDati1.Location = New System.Drawing.Point(16, 355)
        Me.lblDati1.Name = "lblDati1"
        Me.lblDati1.Text = "本数"
        '
        'txtDati
        '
        Me.txtDati.Location = New System.Drawing.Point(52, 352)
        Me.txtDati.Name = "txtDati"
        Me.txtDati.Size = New System.Drawing.Size(48, 19)
        Me.txtDati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(104, 355)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "本 (0:自動)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(176, 355)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "径"
        '
        'cboBar
        '
        Me.cboBar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar.Items.AddRange(New Object() {"D10", "D13", "D16", "D19", "D22"})
        Me.cboBar.Location = New System.Drawing.Point(196, 352)
        Me.cboBar.Name = "cboBar"
        Me.cboBar.Size = New System.Drawing.Size(60, 20)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 384)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "使用材料"
        '
        'chkGamma
        '
        Me.chkGamma.AutoSize = True
        Me.chkGamma.Location = New System.Drawing.Point(100, 382)
        Me.chkGamma.Name = "chkGamma"
        Me.chkGamma.Text = "軽量コンクリート"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 407)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "コンクリート Fc"
        '
        'txtFc
        '
        Me.txtFc.Location = New System.Drawing.Point(104, 404)
        Me.txtFc.Name = "txtFc"
        Me.txtFc.Size = New System.Drawing.Size(40, 19)
        Me.txtFc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(148, 407)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "N/mm2"
        '
        'LinkBarMat
        '
        Me.LinkBarMat.AutoSize = True
        Me.LinkBarMat.Location = New System.Drawing.Point(16, 432)
        Me.LinkBarMat.Name = "LinkBarMat"
        Me.LinkBarMat.TabStop = True
        Me.LinkBarMat.Text = "鉄筋材料の指定"
        '
        'picShape
        '
        Me.picShape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picShape.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShape.Location = New System.Drawing.Point(280, 8)
        Me.picShape.Name = "picShape"
        Me.picShape.Size = New System.Drawing.Size(140, 150)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(428, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "凡例図"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(428, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 110)
        '
        'LinkShowSahpe
        '
        Me.LinkShowSahpe.AutoSize = True
        Me.LinkShowSahpe.Location = New System.Drawing.Point(428, 142)
        Me.LinkShowSahpe.Name = "LinkShowSahpe"
        Me.LinkShowSahpe.TabStop = True
        Me.LinkShowSahpe.Text = "形状の再表示"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(280, 172)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "設計配筋"
        '
        'chkBarY
        '
        Me.chkBarY.AutoSize = True
        Me.chkBarY.Location = New System.Drawing.Point(364, 170)
        Me.chkBarY.Name = "chkBarY"
        Me.chkBarY.Text = "Y方向筋を外側に配置"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(288, 198)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "段床X方向上端筋"
        '
        'cboBarKei0
        '
        Me.cboBarKei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei0.Location = New System.Drawing.Point(396, 194)
        Me.cboBarKei0.Name = "cboBarKei0"
        Me.cboBarKei0.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch0
        '
        Me.cboBarPitch0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch0.Location = New System.Drawing.Point(468, 194)
        Me.cboBarPitch0.Name = "cboBarPitch0"
        Me.cboBarPitch0.Size = New System.Drawing.Size(80, 20)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(288, 224)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "段床X方向下端筋"
        '
        'cboBarKei1
        '
        Me.cboBarKei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei1.Location = New System.Drawing.Point(396, 220)
        Me.cboBarKei1.Name = "cboBarKei1"
        Me.cboBarKei1.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch1
        '
        Me.cboBarPitch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch1.Location = New System.Drawing.Point(468, 220)
        Me.cboBarPitch1.Name = "cboBarPitch1"
        Me.cboBarPitch1.Size = New System.Drawing.Size(80, 20)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(288, 250)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "段床Y方向上端筋"
        '
        'cboBarKei2
        '
        Me.cboBarKei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei2.Location = New System.Drawing.Point(396, 246)
        Me.cboBarKei2.Name = "cboBarKei2"
        Me.cboBarKei2.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch2
        '
        Me.cboBarPitch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch2.Location = New System.Drawing.Point(468, 246)
        Me.cboBarPitch2.Name = "cboBarPitch2"
        Me.cboBarPitch2.Size = New System.Drawing.Size(80, 20)
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(288, 276)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "段床Y方向下端筋"
        '
        'cboBarKei3
        '
        Me.cboBarKei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei3.Location = New System.Drawing.Point(396, 272)
        Me.cboBarKei3.Name = "cboBarKei3"
        Me.cboBarKei3.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch3
        '
        Me.cboBarPitch3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch3.Location = New System.Drawing.Point(468, 272)
        Me.cboBarPitch3.Name = "cboBarPitch3"
        Me.cboBarPitch3.Size = New System.Drawing.Size(80, 20)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(288, 302)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "踊場X方向上端筋"
        '
        'cboBarKei4
        '
        Me.cboBarKei4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei4.Location = New System.Drawing.Point(396, 298)
        Me.cboBarKei4.Name = "cboBarKei4"
        Me.cboBarKei4.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch4
        '
        Me.cboBarPitch4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch4.Location = New System.Drawing.Point(468, 298)
        Me.cboBarPitch4.Name = "cboBarPitch4"
        Me.cboBarPitch4.Size = New System.Drawing.Size(80, 20)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(288, 328)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "踊場X方向下端筋"
        '
        'cboBarKei5
        '
        Me.cboBarKei5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei5.Location = New System.Drawing.Point(396, 324)
        Me.cboBarKei5.Name = "cboBarKei5"
        Me.cboBarKei5.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch5
        '
        Me.cboBarPitch5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch5.Location = New System.Drawing.Point(468, 324)
        Me.cboBarPitch5.Name = "cboBarPitch5"
        Me.cboBarPitch5.Size = New System.Drawing.Size(80, 20)
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(288, 354)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "踊場Y方向上端筋"
        '
        'cboBarKei6
        '
        Me.cboBarKei6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei6.Location = New System.Drawing.Point(396, 350)
        Me.cboBarKei6.Name = "cboBarKei6"
        Me.cboBarKei6.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch6
        '
        Me.cboBarPitch6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch6.Location = New System.Drawing.Point(468, 350)
        Me.cboBarPitch6.Name = "cboBarPitch6"
        Me.cboBarPitch6.Size = New System.Drawing.Size(80, 20)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(288, 380)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "踊場Y方向下端筋"
        '
        'cboBarKei7
        '
        Me.cboBarKei7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarKei7.Location = New System.Drawing.Point(396, 376)
        Me.cboBarKei7.Name = "cboBarKei7"
        Me.cboBarKei7.Size = New System.Drawing.Size(68, 20)
        '
        'cboBarPitch7
        '
        Me.cboBarPitch7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarPitch7.Location = New System.Drawing.Point(468, 376)
        Me.cboBarPitch7.Name = "cboBarPitch7"
        Me.cboBarPitch7.Size = New System.Drawing.Size(80, 20)
        '
        'LinkDefBar
        '
        Me.LinkDefBar.AutoSize = True
        Me.LinkDefBar.Location = New System.Drawing.Point(396, 408)
        Me.LinkDefBar.Name = "LinkDefBar"
        Me.LinkDefBar.TabStop = True
        Me.LinkDefBar.Text = "初期配筋の設定"
        '
        'PanelResult
        '
        Me.PanelResult.Controls.Add(Me.LabelCol1)
        Me.PanelResult.Controls.Add(Me.LabelCol2)
        Me.PanelResult.Controls.Add(Me.LabelCol3)
        Me.PanelResult.Controls.Add(Me.Label31)
        Me.PanelResult.Controls.Add(Me.Label29)
        Me.PanelResult.Controls.Add(Me.Label30)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.LabelPos3)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.LabelPos5)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.LabelPos6)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.LabelPos7)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.LabelPos8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.LabelCnd1)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.LabelCnd2)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Location = New System.Drawing.Point(576, 80)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(356, 256)
        Me.PanelResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'LabelCol1
        '
        Me.LabelCol1.AutoSize = True
        Me.LabelCol1.Location = New System.Drawing.Point(120, 8)
        Me.LabelCol1.Name = "LabelCol1"
        Me.LabelCol1.Text = "M"
        '
        'LabelCol2
        '
        Me.LabelCol2.AutoSize = True
        Me.LabelCol2.Location = New System.Drawing.Point(180, 8)
        Me.LabelCol2.Name = "LabelCol2"
        Me.LabelCol2.Text = "at"
        '
        'LabelCol3
        '
        Me.LabelCol3.AutoSize = True
        Me.LabelCol3.Location = New System.Drawing.Point(236, 8)
        Me.LabelCol3.Name = "LabelCol3"
        Me.LabelCol3.Text = "配筋"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(304, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "検定比"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(108, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "kN･m"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(172, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "mm2"
        '
        'LabelPos1
        '
        Me.LabelPos1.AutoSize = True
        Me.LabelPos1.Location = New System.Drawing.Point(4, 47)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Text = "段床X方向上端"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Location = New System.Drawing.Point(96, 44)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(52, 18)
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Location = New System.Drawing.Point(152, 44)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(52, 18)
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Location = New System.Drawing.Point(208, 44)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(88, 18)
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.Location = New System.Drawing.Point(300, 44)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 18)
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos2
        '
        Me.LabelPos2.AutoSize = True
        Me.LabelPos2.Location = New System.Drawing.Point(4, 69)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Text = "段床X方向下端"
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Location = New System.Drawing.Point(96, 66)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(52, 18)
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Location = New System.Drawing.Point(152, 66)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(52, 18)
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Location = New System.Drawing.Point(208, 66)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(88, 18)
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.Location = New System.Drawing.Point(300, 66)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 18)
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos3
        '
        Me.LabelPos3.AutoSize = True
        Me.LabelPos3.Location = New System.Drawing.Point(4, 91)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Text = "段床Y方向上端"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Location = New System.Drawing.Point(96, 88)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(52, 18)
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Location = New System.Drawing.Point(152, 88)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(52, 18)
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Location = New System.Drawing.Point(208, 88)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(88, 18)
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.Location = New System.Drawing.Point(300, 88)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(48, 18)
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos4
        '
        Me.LabelPos4.AutoSize = True
        Me.LabelPos4.Location = New System.Drawing.Point(4, 113)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Text = "段床Y方向下端"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Location = New System.Drawing.Point(96, 110)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(52, 18)
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.White
        Me.lblResf29.Location = New System.Drawing.Point(152, 110)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(52, 18)
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.Location = New System.Drawing.Point(208, 110)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(88, 18)
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.Location = New System.Drawing.Point(300, 110)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 18)
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos5
        '
        Me.LabelPos5.AutoSize = True
        Me.LabelPos5.Location = New System.Drawing.Point(4, 135)
        Me.LabelPos5.Name = "LabelPos5"
        Me.LabelPos5.Text = "踊場X方向上端"
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Location = New System.Drawing.Point(96, 132)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(52, 18)
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.White
        Me.lblResf30.Location = New System.Drawing.Point(152, 132)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(52, 18)
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.Location = New System.Drawing.Point(208, 132)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(88, 18)
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Location = New System.Drawing.Point(300, 132)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(48, 18)
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos6
        '
        Me.LabelPos6.AutoSize = True
        Me.LabelPos6.Location = New System.Drawing.Point(4, 157)
        Me.LabelPos6.Name = "LabelPos6"
        Me.LabelPos6.Text = "踊場X方向下端"
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Location = New System.Drawing.Point(96, 154)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(52, 18)
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.Location = New System.Drawing.Point(152, 154)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(52, 18)
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.Location = New System.Drawing.Point(208, 154)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(88, 18)
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Location = New System.Drawing.Point(300, 154)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 18)
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos7
        '
        Me.LabelPos7.AutoSize = True
        Me.LabelPos7.Location = New System.Drawing.Point(4, 179)
        Me.LabelPos7.Name = "LabelPos7"
        Me.LabelPos7.Text = "踊場Y方向上端"
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Location = New System.Drawing.Point(96, 176)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(52, 18)
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.White
        Me.lblResf32.Location = New System.Drawing.Point(152, 176)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(52, 18)
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.Location = New System.Drawing.Point(208, 176)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(88, 18)
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.Location = New System.Drawing.Point(300, 176)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(48, 18)
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPos8
        '
        Me.LabelPos8.AutoSize = True
        Me.LabelPos8.Location = New System.Drawing.Point(4, 201)
        Me.LabelPos8.Name = "LabelPos8"
        Me.LabelPos8.Text = "踊場Y方向下端"
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Location = New System.Drawing.Point(96, 198)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(52, 18)
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.Location = New System.Drawing.Point(152, 198)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(52, 18)
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.Location = New System.Drawing.Point(208, 198)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(88, 18)
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.Location = New System.Drawing.Point(300, 198)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(48, 18)
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCnd1
        '
        Me.LabelCnd1.AutoSize = True
        Me.LabelCnd1.Location = New System.Drawing.Point(8, 227)
        Me.LabelCnd1.Name = "LabelCnd1"
        Me.LabelCnd1.Text = "段床"
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.Location = New System.Drawing.Point(44, 224)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(120, 18)
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCnd2
        '
        Me.LabelCnd2.AutoSize = True
        Me.LabelCnd2.Location = New System.Drawing.Point(180, 227)
        Me.LabelCnd2.Name = "LabelCnd2"
        Me.LabelCnd2.Text = "踊場"
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Location = New System.Drawing.Point(216, 224)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(120, 18)
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(580, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "計算結果"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(584, 362)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "情報"
        '
        'lblWarning
        '
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(620, 362)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(316, 16)
        '
        'LinkSelectBar
        '
        Me.LinkSelectBar.AutoSize = True
        Me.LinkSelectBar.Location = New System.Drawing.Point(584, 388)
        Me.LinkSelectBar.Name = "LinkSelectBar"
        Me.LinkSelectBar.TabStop = True
        Me.LinkSelectBar.Text = "検定比一覧の表示"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(944, 516)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.LinkSelectBar)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = XML_ROOT
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelResult.PerformLayout()
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
